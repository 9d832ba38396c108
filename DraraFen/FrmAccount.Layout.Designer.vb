Partial Class FrmAccount
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtExpenseDate1 As System.Windows.Forms.TextBox
    Friend WithEvents txtExpenseDate2 As System.Windows.Forms.TextBox
    Friend WithEvents txtExpenseDate3 As System.Windows.Forms.TextBox
    Friend WithEvents txtExpenseDate4 As System.Windows.Forms.TextBox
    Friend WithEvents txtExpenseDate5 As System.Windows.Forms.TextBox
    Friend WithEvents txtExpenseDate6 As System.Windows.Forms.TextBox
    Friend WithEvents txtExpenseDate7 As System.Windows.Forms.TextBox
    Friend WithEvents txtExpenseDate8 As System.Windows.Forms.TextBox
    Friend WithEvents lblInterestSince1 As System.Windows.Forms.Label
    Friend WithEvents lblInterestSince2 As System.Windows.Forms.Label
    Friend WithEvents lblInterestSince3 As System.Windows.Forms.Label
    Friend WithEvents lblInterestSince4 As System.Windows.Forms.Label

    'Lays out every control that the form's pieces declare: each is created, named and
    'added to its tab page, panel or group box on a plain grid.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TbcMain = New System.Windows.Forms.TabControl()
        Me.TabDebtor1 = New System.Windows.Forms.TabPage()
        Me.TabDebtor2 = New System.Windows.Forms.TabPage()
        Me.TabCreditor = New System.Windows.Forms.TabPage()
        Me.TabJudgment = New System.Windows.Forms.TabPage()
        Me.TabPayments = New System.Windows.Forms.TabPage()
        Me.chkDead_End1 = New System.Windows.Forms.CheckBox()
        Me.txtD_SPOUSE_DL1 = New System.Windows.Forms.TextBox()
        Me.txtD_SPOUSE_DL_STATE1 = New System.Windows.Forms.TextBox()
        Me.chkSSI1 = New System.Windows.Forms.CheckBox()
        Me.chkSkiptrace_Needed1 = New System.Windows.Forms.CheckBox()
        Me.chkSearch03_Needed1 = New System.Windows.Forms.CheckBox()
        Me.chkSearch05_Needed1 = New System.Windows.Forms.CheckBox()
        Me.chkSearch07_Needed1 = New System.Windows.Forms.CheckBox()
        Me.chkSearch09_Needed1 = New System.Windows.Forms.CheckBox()
        Me.chkSearch11_Needed1 = New System.Windows.Forms.CheckBox()
        Me.chkSearch13_Needed1 = New System.Windows.Forms.CheckBox()
        Me.chkSearch02_Needed1 = New System.Windows.Forms.CheckBox()
        Me.chkSearch04_Needed1 = New System.Windows.Forms.CheckBox()
        Me.chkSearch06_Needed1 = New System.Windows.Forms.CheckBox()
        Me.chkSearch08_Needed1 = New System.Windows.Forms.CheckBox()
        Me.chkSearch10_Needed1 = New System.Windows.Forms.CheckBox()
        Me.chkSearch12_Needed1 = New System.Windows.Forms.CheckBox()
        Me.chkSearch14_Needed1 = New System.Windows.Forms.CheckBox()
        Me.chkSearch15_Needed1 = New System.Windows.Forms.CheckBox()
        Me.chkVerifiedAddress1 = New System.Windows.Forms.CheckBox()
        Me.lblLine03 = New System.Windows.Forms.Label()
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
        Me.lblDebtorForm22 = New System.Windows.Forms.Label()
        Me.lblDebtorForm21 = New System.Windows.Forms.Label()
        Me.lblDebtorForm20 = New System.Windows.Forms.Label()
        Me.lblDebtorForm19 = New System.Windows.Forms.Label()
        Me.lblDebtorForm18 = New System.Windows.Forms.Label()
        Me.lblDebtorForm17 = New System.Windows.Forms.Label()
        Me.lblDebtorForm13 = New System.Windows.Forms.Label()
        Me.lblDebtorForm12 = New System.Windows.Forms.Label()
        Me.lblDebtorForm11 = New System.Windows.Forms.Label()
        Me.lblDebtorForm10 = New System.Windows.Forms.Label()
        Me.lblDebtorForm6 = New System.Windows.Forms.Label()
        Me.lblDebtorForm5 = New System.Windows.Forms.Label()
        Me.lblDebtorForm3 = New System.Windows.Forms.Label()
        Me.lblDebtorForm2 = New System.Windows.Forms.Label()
        Me.lblDebtorForm1 = New System.Windows.Forms.Label()
        Me.txtSearch05_Date1 = New System.Windows.Forms.TextBox()
        Me.txtSearch06_Date1 = New System.Windows.Forms.TextBox()
        Me.txtSearch09_Date1 = New System.Windows.Forms.TextBox()
        Me.txtSearch08_Date1 = New System.Windows.Forms.TextBox()
        Me.txtSearch11_Date1 = New System.Windows.Forms.TextBox()
        Me.txtSearch12_Date1 = New System.Windows.Forms.TextBox()
        Me.txtSearch03_Date1 = New System.Windows.Forms.TextBox()
        Me.txtSearch13_Date1 = New System.Windows.Forms.TextBox()
        Me.txtSearch10_Date1 = New System.Windows.Forms.TextBox()
        Me.txtSearch14_Date1 = New System.Windows.Forms.TextBox()
        Me.txtSearch07_Date1 = New System.Windows.Forms.TextBox()
        Me.txtSearch04_Date1 = New System.Windows.Forms.TextBox()
        Me.txtSkiptrace_Date1 = New System.Windows.Forms.TextBox()
        Me.txtSearch15_Date1 = New System.Windows.Forms.TextBox()
        Me.txtD_LAST_NAME1 = New System.Windows.Forms.TextBox()
        Me.txtD_MAILNAME1 = New System.Windows.Forms.TextBox()
        Me.txtD_GENDER1 = New System.Windows.Forms.TextBox()
        Me.txtD_FIRST_NAME1 = New System.Windows.Forms.TextBox()
        Me.txtAKA1 = New System.Windows.Forms.TextBox()
        Me.txtD_SPOUSE_NAME1 = New System.Windows.Forms.TextBox()
        Me.txtD_SPOUSE_DOB1 = New System.Windows.Forms.TextBox()
        Me.txtD_SPOUSE_SSN1 = New System.Windows.Forms.TextBox()
        Me.txtD_DOB1 = New System.Windows.Forms.TextBox()
        Me.txtD_PHONE11 = New System.Windows.Forms.TextBox()
        Me.txtPhone1Date1 = New System.Windows.Forms.TextBox()
        Me.txtD_PHONE21 = New System.Windows.Forms.TextBox()
        Me.txtPhone2Date1 = New System.Windows.Forms.TextBox()
        Me.txtD_CITY1 = New System.Windows.Forms.TextBox()
        Me.txtD_ADDRESS1 = New System.Windows.Forms.TextBox()
        Me.txtD_State1 = New System.Windows.Forms.TextBox()
        Me.txtD_Zip1 = New System.Windows.Forms.TextBox()
        Me.txtAddress_Date1 = New System.Windows.Forms.TextBox()
        Me.txtD_DL_STATE1 = New System.Windows.Forms.TextBox()
        Me.txtAddress_Verified_Date1 = New System.Windows.Forms.TextBox()
        Me.txtD_EMAIL1 = New System.Windows.Forms.TextBox()
        Me.txtCountyResidence1 = New System.Windows.Forms.TextBox()
        Me.txtLandlor_Date1 = New System.Windows.Forms.TextBox()
        Me.TxtLandlord1 = New System.Windows.Forms.TextBox()
        Me.txtD_DL1 = New System.Windows.Forms.TextBox()
        Me.txtSearch02_Date1 = New System.Windows.Forms.TextBox()
        Me.txtD_SSN1 = New System.Windows.Forms.TextBox()
        Me.TabMemo = New System.Windows.Forms.TabPage()
        Me.lblDebtorForm16 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtEDATE2 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtBADDRESS12 = New System.Windows.Forms.TextBox()
        Me.chkDead_End2 = New System.Windows.Forms.CheckBox()
        Me.txtD_SPOUSE_DL2 = New System.Windows.Forms.TextBox()
        Me.txtD_SPOUSE_DL_STATE2 = New System.Windows.Forms.TextBox()
        Me.txtENAME2 = New System.Windows.Forms.TextBox()
        Me.txtBANKNAME12 = New System.Windows.Forms.TextBox()
        Me.chkSSI2 = New System.Windows.Forms.CheckBox()
        Me.chkSkiptrace_Needed2 = New System.Windows.Forms.CheckBox()
        Me.chkSearch03_Needed2 = New System.Windows.Forms.CheckBox()
        Me.chkSearch05_Needed2 = New System.Windows.Forms.CheckBox()
        Me.chkSearch07_Needed2 = New System.Windows.Forms.CheckBox()
        Me.chkSearch09_Needed2 = New System.Windows.Forms.CheckBox()
        Me.chkSearch11_Needed2 = New System.Windows.Forms.CheckBox()
        Me.chkSearch13_Needed2 = New System.Windows.Forms.CheckBox()
        Me.chkSearch02_Needed2 = New System.Windows.Forms.CheckBox()
        Me.chkSearch04_Needed2 = New System.Windows.Forms.CheckBox()
        Me.chkSearch06_Needed2 = New System.Windows.Forms.CheckBox()
        Me.chkSearch08_Needed2 = New System.Windows.Forms.CheckBox()
        Me.chkSearch10_Needed2 = New System.Windows.Forms.CheckBox()
        Me.chkSearch12_Needed2 = New System.Windows.Forms.CheckBox()
        Me.chkSearch14_Needed2 = New System.Windows.Forms.CheckBox()
        Me.chkSearch15_Needed2 = New System.Windows.Forms.CheckBox()
        Me.chkVerifiedAddress2 = New System.Windows.Forms.CheckBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lbl17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.txtSearch06_Date2 = New System.Windows.Forms.TextBox()
        Me.txtSearch09_Date2 = New System.Windows.Forms.TextBox()
        Me.txtSearch08_Date2 = New System.Windows.Forms.TextBox()
        Me.txtSearch11_Date2 = New System.Windows.Forms.TextBox()
        Me.txtSearch12_Date2 = New System.Windows.Forms.TextBox()
        Me.txtBANKDATE12 = New System.Windows.Forms.TextBox()
        Me.txtACCOUNT12 = New System.Windows.Forms.TextBox()
        Me.txtOTHER22 = New System.Windows.Forms.TextBox()
        Me.txtOTHER12 = New System.Windows.Forms.TextBox()
        Me.txtASSETSDATE12 = New System.Windows.Forms.TextBox()
        Me.txtSearch03_Date2 = New System.Windows.Forms.TextBox()
        Me.txtASSETS12 = New System.Windows.Forms.TextBox()
        Me.txtROUTINGNUMBER12 = New System.Windows.Forms.TextBox()
        Me.txtSearch13_Date2 = New System.Windows.Forms.TextBox()
        Me.txtSearch14_Date2 = New System.Windows.Forms.TextBox()
        Me.txtSearch07_Date2 = New System.Windows.Forms.TextBox()
        Me.txtSearch04_Date2 = New System.Windows.Forms.TextBox()
        Me.txtSkiptrace_Date2 = New System.Windows.Forms.TextBox()
        Me.txtSearch15_Date2 = New System.Windows.Forms.TextBox()
        Me.txtD_LAST_NAME2 = New System.Windows.Forms.TextBox()
        Me.txtD_MAILNAME2 = New System.Windows.Forms.TextBox()
        Me.txtD_GENDER2 = New System.Windows.Forms.TextBox()
        Me.txtD_FIRST_NAME2 = New System.Windows.Forms.TextBox()
        Me.txtAKA2 = New System.Windows.Forms.TextBox()
        Me.txtD_SPOUSE_NAME2 = New System.Windows.Forms.TextBox()
        Me.txtD_SPOUSE_DOB2 = New System.Windows.Forms.TextBox()
        Me.txtD_SPOUSE_SSN2 = New System.Windows.Forms.TextBox()
        Me.txtEContact_Name2 = New System.Windows.Forms.TextBox()
        Me.txtEPHONE2 = New System.Windows.Forms.TextBox()
        Me.txtEADDRESS2 = New System.Windows.Forms.TextBox()
        Me.txtD_DOB2 = New System.Windows.Forms.TextBox()
        Me.txtD_PHONE12 = New System.Windows.Forms.TextBox()
        Me.txtPhone1Date2 = New System.Windows.Forms.TextBox()
        Me.txtD_PHONE22 = New System.Windows.Forms.TextBox()
        Me.txtPhone2Date2 = New System.Windows.Forms.TextBox()
        Me.txtD_CITY2 = New System.Windows.Forms.TextBox()
        Me.txtD_ADDRESS2 = New System.Windows.Forms.TextBox()
        Me.txtD_State2 = New System.Windows.Forms.TextBox()
        Me.txtD_Zip2 = New System.Windows.Forms.TextBox()
        Me.txtAddress_Date2 = New System.Windows.Forms.TextBox()
        Me.txtD_DL_STATE2 = New System.Windows.Forms.TextBox()
        Me.txtAddress_Verified_Date2 = New System.Windows.Forms.TextBox()
        Me.txtD_EMAIL2 = New System.Windows.Forms.TextBox()
        Me.txtCountyResidence2 = New System.Windows.Forms.TextBox()
        Me.txtLandlor_Date2 = New System.Windows.Forms.TextBox()
        Me.TxtLandlord2 = New System.Windows.Forms.TextBox()
        Me.txtD_DL2 = New System.Windows.Forms.TextBox()
        Me.txtSearch02_Date2 = New System.Windows.Forms.TextBox()
        Me.txtD_SSN2 = New System.Windows.Forms.TextBox()
        Me.txtSearch05_Date2 = New System.Windows.Forms.TextBox()
        Me.txtSearch10_Date2 = New System.Windows.Forms.TextBox()
        Me.txtIdNumber1 = New System.Windows.Forms.TextBox()
        Me.txtIdNumber2 = New System.Windows.Forms.TextBox()
        Me.rdoSolicitation = New System.Windows.Forms.RadioButton()
        Me.rdoPurged = New System.Windows.Forms.RadioButton()
        Me.rdoJudgment = New System.Windows.Forms.RadioButton()
        Me.RdoCollection = New System.Windows.Forms.RadioButton()
        Me.rdoSatisfied = New System.Windows.Forms.RadioButton()
        Me.CmdLockUnlock = New System.Windows.Forms.Button()
        Me.CmdCancel = New System.Windows.Forms.Button()
        Me.CmdSave = New System.Windows.Forms.Button()
        Me.cboInActiveCreditor1 = New System.Windows.Forms.ComboBox()
        Me.cboActiveCreditor1 = New System.Windows.Forms.ComboBox()
        Me.Label166 = New System.Windows.Forms.Label()
        Me.Label167 = New System.Windows.Forms.Label()
        Me.Label168 = New System.Windows.Forms.Label()
        Me.Label169 = New System.Windows.Forms.Label()
        Me.Label170 = New System.Windows.Forms.Label()
        Me.Label171 = New System.Windows.Forms.Label()
        Me.Label183 = New System.Windows.Forms.Label()
        Me.Label185 = New System.Windows.Forms.Label()
        Me.Label186 = New System.Windows.Forms.Label()
        Me.Label187 = New System.Windows.Forms.Label()
        Me.Label188 = New System.Windows.Forms.Label()
        Me.Label189 = New System.Windows.Forms.Label()
        Me.Label190 = New System.Windows.Forms.Label()
        Me.Label191 = New System.Windows.Forms.Label()
        Me.Label193 = New System.Windows.Forms.Label()
        Me.Label194 = New System.Windows.Forms.Label()
        Me.Label195 = New System.Windows.Forms.Label()
        Me.Label198 = New System.Windows.Forms.Label()
        Me.Label199 = New System.Windows.Forms.Label()
        Me.Label200 = New System.Windows.Forms.Label()
        Me.Label201 = New System.Windows.Forms.Label()
        Me.Label202 = New System.Windows.Forms.Label()
        Me.Line47 = New System.Windows.Forms.Label()
        Me.Line49 = New System.Windows.Forms.Label()
        Me.Line50 = New System.Windows.Forms.Label()
        Me.cmdLockUnlockCreditor1 = New System.Windows.Forms.Button()
        Me.txtC_PrimaryAddress21 = New System.Windows.Forms.TextBox()
        Me.txtC_PrimaryAddress11 = New System.Windows.Forms.TextBox()
        Me.txtC_PrimaryState1 = New System.Windows.Forms.TextBox()
        Me.txtC_PrimaryCity1 = New System.Windows.Forms.TextBox()
        Me.txtC_PrimaryPhone11 = New System.Windows.Forms.TextBox()
        Me.txtC_PrimaryPhone21 = New System.Windows.Forms.TextBox()
        Me.txtC_PrimaryZip1 = New System.Windows.Forms.TextBox()
        Me.txtC_PrimarySSN1 = New System.Windows.Forms.TextBox()
        Me.txtC_PrimaryMailname21 = New System.Windows.Forms.TextBox()
        Me.txtC_CreditorsIDName1 = New System.Windows.Forms.TextBox()
        Me.txtC_PrimaryLastName1 = New System.Windows.Forms.TextBox()
        Me.txtC_PrimaryFirstName1 = New System.Windows.Forms.TextBox()
        Me.txtC_PrimaryDOB1 = New System.Windows.Forms.TextBox()
        Me.txtC_PrimaryMailname11 = New System.Windows.Forms.TextBox()
        Me.txtC_PrimaryEmail1 = New System.Windows.Forms.TextBox()
        Me.lblCurrentBalance = New System.Windows.Forms.Label()
        Me.lblHeader = New System.Windows.Forms.Label()
        Me.lblTopCurrentDue = New System.Windows.Forms.Label()
        Me.txtCreditorID1 = New System.Windows.Forms.TextBox()
        Me.Label204 = New System.Windows.Forms.Label()
        Me.Label205 = New System.Windows.Forms.Label()
        Me.Label206 = New System.Windows.Forms.Label()
        Me.Label207 = New System.Windows.Forms.Label()
        Me.Label208 = New System.Windows.Forms.Label()
        Me.Label209 = New System.Windows.Forms.Label()
        Me.Label211 = New System.Windows.Forms.Label()
        Me.Label212 = New System.Windows.Forms.Label()
        Me.Label213 = New System.Windows.Forms.Label()
        Me.lbl214 = New System.Windows.Forms.Label()
        Me.lbl215 = New System.Windows.Forms.Label()
        Me.lbl216 = New System.Windows.Forms.Label()
        Me.lbl217 = New System.Windows.Forms.Label()
        Me.lbl218 = New System.Windows.Forms.Label()
        Me.lbl219 = New System.Windows.Forms.Label()
        Me.Label220 = New System.Windows.Forms.Label()
        Me.Label222 = New System.Windows.Forms.Label()
        Me.Label223 = New System.Windows.Forms.Label()
        Me.Label225 = New System.Windows.Forms.Label()
        Me.Label226 = New System.Windows.Forms.Label()
        Me.Label227 = New System.Windows.Forms.Label()
        Me.Label231 = New System.Windows.Forms.Label()
        Me.Label232 = New System.Windows.Forms.Label()
        Me.Label233 = New System.Windows.Forms.Label()
        Me.Label234 = New System.Windows.Forms.Label()
        Me.Label235 = New System.Windows.Forms.Label()
        Me.Label236 = New System.Windows.Forms.Label()
        Me.Label237 = New System.Windows.Forms.Label()
        Me.Label238 = New System.Windows.Forms.Label()
        Me.Label239 = New System.Windows.Forms.Label()
        Me.lblAmountJ = New System.Windows.Forms.Label()
        Me.lblDateJ = New System.Windows.Forms.Label()
        Me.lblInterestStart = New System.Windows.Forms.Label()
        Me.lblCreditorFees = New System.Windows.Forms.Label()
        Me.Label244 = New System.Windows.Forms.Label()
        Me.lblAccountNumber = New System.Windows.Forms.Label()
        Me.txtInterestDate = New System.Windows.Forms.TextBox()
        Me.txtOJCFees = New System.Windows.Forms.TextBox()
        Me.txtCourtCost = New System.Windows.Forms.TextBox()
        Me.txtCountyPostfix = New System.Windows.Forms.TextBox()
        Me.txtState = New System.Windows.Forms.TextBox()
        Me.txtCountyPrefix = New System.Windows.Forms.TextBox()
        Me.txtAPR = New System.Windows.Forms.TextBox()
        Me.txtCollected = New System.Windows.Forms.TextBox()
        Me.txtJCAgreementName = New System.Windows.Forms.TextBox()
        Me.txtJDAgreementName = New System.Windows.Forms.TextBox()
        Me.txtSatisfiedDate = New System.Windows.Forms.TextBox()
        Me.txtAgreementExpires = New System.Windows.Forms.TextBox()
        Me.txtAgreementReceived = New System.Windows.Forms.TextBox()
        Me.txtFollowUp2 = New System.Windows.Forms.TextBox()
        Me.txtFollowUp1 = New System.Windows.Forms.TextBox()
        Me.txtAgreementSent = New System.Windows.Forms.TextBox()
        Me.txtSOL = New System.Windows.Forms.TextBox()
        Me.txtMy_Fee = New System.Windows.Forms.TextBox()
        Me.txtJC_Fee = New System.Windows.Forms.TextBox()
        Me.txtPrincipalPerC1 = New System.Windows.Forms.TextBox()
        Me.txtOJCFeesPerC1 = New System.Windows.Forms.TextBox()
        Me.txtCostsPerC1 = New System.Windows.Forms.TextBox()
        Me.txtAttorneyAddress = New System.Windows.Forms.TextBox()
        Me.txtAttorney = New System.Windows.Forms.TextBox()
        Me.txtAwardDate = New System.Windows.Forms.TextBox()
        Me.txtAmount = New System.Windows.Forms.TextBox()
        Me.chkActiveExecution = New System.Windows.Forms.CheckBox()
        Me.Label246 = New System.Windows.Forms.Label()
        Me.txtCourtOrderedPayment = New System.Windows.Forms.TextBox()
        Me.chkMarked = New System.Windows.Forms.CheckBox()
        Me.txtJudgmentCreditor1ID = New System.Windows.Forms.TextBox()
        Me.Label253 = New System.Windows.Forms.Label()
        Me.txtNoteToSelf = New System.Windows.Forms.TextBox()
        Me.CmdRecordPayment = New System.Windows.Forms.Button()
        Me.lblTotal = New System.Windows.Forms.Label()
        Me.lblOwedtoCreditor = New System.Windows.Forms.Label()
        Me.lblOwedRecoveryFees1 = New System.Windows.Forms.Label()
        Me.lblStillOwedRecoveryFees = New System.Windows.Forms.Label()
        Me.lblHeaderOwed = New System.Windows.Forms.Label()
        Me.lblOwedCourtCosts2 = New System.Windows.Forms.Label()
        Me.lblOwedCreditorFees2 = New System.Windows.Forms.Label()
        Me.lblOwedRecoveryFees2 = New System.Windows.Forms.Label()
        Me.lblPaymentsReceivedPrior = New System.Windows.Forms.Label()
        Me.lblPercentCreditorFees = New System.Windows.Forms.Label()
        Me.lblPercentPrincipal = New System.Windows.Forms.Label()
        Me.lblPercentCourtCosts = New System.Windows.Forms.Label()
        Me.lblInterestOwed = New System.Windows.Forms.Label()
        Me.lblPrincipalOwed = New System.Windows.Forms.Label()
        Me.lblInterestPaidThrough = New System.Windows.Forms.Label()
        Me.lblBalance = New System.Windows.Forms.Label()
        Me.lblPerDiem = New System.Windows.Forms.Label()
        Me.lblTotalExpenses = New System.Windows.Forms.Label()
        Me.Label255 = New System.Windows.Forms.Label()
        Me.txtIDNumber1Letters = New System.Windows.Forms.TextBox()
        Me.lbl264 = New System.Windows.Forms.Label()
        Me.lbl267 = New System.Windows.Forms.Label()
        Me.txtIDNumber2Letters = New System.Windows.Forms.TextBox()
        Me.txtAccountNumber1Letters = New System.Windows.Forms.TextBox()
        Me.lbl272 = New System.Windows.Forms.Label()
        Me.lbl273 = New System.Windows.Forms.Label()
        Me.txtAccountNumber2Letters = New System.Windows.Forms.TextBox()
        Me.txtIDNumber = New System.Windows.Forms.TextBox()
        Me.txtCurrentDate = New System.Windows.Forms.TextBox()
        Me.txtSavedCourtCosts = New System.Windows.Forms.TextBox()
        Me.txtSavedCreditorFees = New System.Windows.Forms.TextBox()
        Me.txtSavedRecoveryFees = New System.Windows.Forms.TextBox()
        Me.txtSavedPayments = New System.Windows.Forms.TextBox()
        Me.txtDate4 = New System.Windows.Forms.TextBox()
        Me.txtPayment1 = New System.Windows.Forms.TextBox()
        Me.txtPayment2 = New System.Windows.Forms.TextBox()
        Me.txtPayment3 = New System.Windows.Forms.TextBox()
        Me.txtPayment4 = New System.Windows.Forms.TextBox()
        Me.txtRebate2 = New System.Windows.Forms.TextBox()
        Me.txtRebate3 = New System.Windows.Forms.TextBox()
        Me.txtRebate4 = New System.Windows.Forms.TextBox()
        Me.txtRecoveryFees1 = New System.Windows.Forms.TextBox()
        Me.txtRecoveryFees2 = New System.Windows.Forms.TextBox()
        Me.txtRecoveryFees3 = New System.Windows.Forms.TextBox()
        Me.txtRecoveryFees4 = New System.Windows.Forms.TextBox()
        Me.txtCreditorFees1 = New System.Windows.Forms.TextBox()
        Me.txtCreditorFees2 = New System.Windows.Forms.TextBox()
        Me.txtCreditorFees3 = New System.Windows.Forms.TextBox()
        Me.txtCreditorFees4 = New System.Windows.Forms.TextBox()
        Me.txtCourtCosts4 = New System.Windows.Forms.TextBox()
        Me.txtCourtCosts3 = New System.Windows.Forms.TextBox()
        Me.txtCourtCosts2 = New System.Windows.Forms.TextBox()
        Me.txtCourtCosts1 = New System.Windows.Forms.TextBox()
        Me.txtRebate1 = New System.Windows.Forms.TextBox()
        Me.txtDate1 = New System.Windows.Forms.TextBox()
        Me.txtExpenseMemo4 = New System.Windows.Forms.TextBox()
        Me.txtExpenseMemo5 = New System.Windows.Forms.TextBox()
        Me.txtExpenseMemo6 = New System.Windows.Forms.TextBox()
        Me.txtExpenseMemo7 = New System.Windows.Forms.TextBox()
        Me.txtExpenseMemo8 = New System.Windows.Forms.TextBox()
        Me.Label320 = New System.Windows.Forms.Label()
        Me.Label319 = New System.Windows.Forms.Label()
        Me.Label318 = New System.Windows.Forms.Label()
        Me.Label317 = New System.Windows.Forms.Label()
        Me.Label316 = New System.Windows.Forms.Label()
        Me.Label315 = New System.Windows.Forms.Label()
        Me.Label321 = New System.Windows.Forms.Label()
        Me.txtPayment5 = New System.Windows.Forms.TextBox()
        Me.txtRebate5 = New System.Windows.Forms.TextBox()
        Me.txtRecoveryFees5 = New System.Windows.Forms.TextBox()
        Me.txtCreditorFees5 = New System.Windows.Forms.TextBox()
        Me.txtCourtCosts5 = New System.Windows.Forms.TextBox()
        Me.txtDate5 = New System.Windows.Forms.TextBox()
        Me.txtPaidPreAssignment = New System.Windows.Forms.TextBox()
        Me.Label332 = New System.Windows.Forms.Label()
        Me.Label331 = New System.Windows.Forms.Label()
        Me.Label330 = New System.Windows.Forms.Label()
        Me.Label329 = New System.Windows.Forms.Label()
        Me.Label328 = New System.Windows.Forms.Label()
        Me.Label327 = New System.Windows.Forms.Label()
        Me.Label323 = New System.Windows.Forms.Label()
        Me.lblCreditorTotals1 = New System.Windows.Forms.Label()
        Me.lblCreditorTotals2 = New System.Windows.Forms.Label()
        Me.lblCreditorTotals3 = New System.Windows.Forms.Label()
        Me.lblCreditorTotals4 = New System.Windows.Forms.Label()
        Me.lblOwedCreditor1 = New System.Windows.Forms.Label()
        Me.Label333 = New System.Windows.Forms.Label()
        Me.Label336 = New System.Windows.Forms.Label()
        Me.lblTotalIntPrin2 = New System.Windows.Forms.Label()
        Me.Label339 = New System.Windows.Forms.Label()
        Me.Label338 = New System.Windows.Forms.Label()
        Me.lblTotalIntPrin1 = New System.Windows.Forms.Label()
        Me.lblTotalIntPrin3 = New System.Windows.Forms.Label()
        Me.lblTotalIntPrin4 = New System.Windows.Forms.Label()
        Me.Label343 = New System.Windows.Forms.Label()
        Me.Label344 = New System.Windows.Forms.Label()
        Me.TabDebtorList = New System.Windows.Forms.TabPage()
        Me.lstDebtorList = New System.Windows.Forms.ListBox()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.Line4 = New System.Windows.Forms.Label()
        Me.Line6 = New System.Windows.Forms.Label()
        Me.lbl137 = New System.Windows.Forms.Label()
        Me.lbl136 = New System.Windows.Forms.Label()
        Me.cboInActiveDebtor = New System.Windows.Forms.ComboBox()
        Me.cboActiveDebtor = New System.Windows.Forms.ComboBox()
        Me.CmdLockUnlockDebtor = New System.Windows.Forms.Button()
        Me.CmdAddNew = New System.Windows.Forms.Button()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.cmdRemove = New System.Windows.Forms.Button()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.lbl51 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.chkMarkDebtor2 = New System.Windows.Forms.CheckBox()
        Me.tbcControl1 = New System.Windows.Forms.TabControl()
        Me.TabEmploymentBanking1 = New System.Windows.Forms.TabPage()
        Me.lblDebtorForm8 = New System.Windows.Forms.Label()
        Me.txtEDATE1 = New System.Windows.Forms.TextBox()
        Me.lblDebtorForm9 = New System.Windows.Forms.Label()
        Me.txtBADDRESS11 = New System.Windows.Forms.TextBox()
        Me.txtENAME1 = New System.Windows.Forms.TextBox()
        Me.txtBANKNAME11 = New System.Windows.Forms.TextBox()
        Me.lblDebtorForm30 = New System.Windows.Forms.Label()
        Me.lblDebtorForm27 = New System.Windows.Forms.Label()
        Me.lblDebtorForm26 = New System.Windows.Forms.Label()
        Me.lblDebtorForm25 = New System.Windows.Forms.Label()
        Me.lblDebtorForm24 = New System.Windows.Forms.Label()
        Me.lblDebtorForm23 = New System.Windows.Forms.Label()
        Me.lblDebtorForm15 = New System.Windows.Forms.Label()
        Me.lblDebtorForm14 = New System.Windows.Forms.Label()
        Me.lblDebtorForm7 = New System.Windows.Forms.Label()
        Me.txtBANKDATE11 = New System.Windows.Forms.TextBox()
        Me.txtACCOUNT11 = New System.Windows.Forms.TextBox()
        Me.txtOTHER21 = New System.Windows.Forms.TextBox()
        Me.txtOTHER11 = New System.Windows.Forms.TextBox()
        Me.txtASSETSDATE21 = New System.Windows.Forms.TextBox()
        Me.txtASSETS21 = New System.Windows.Forms.TextBox()
        Me.txtROUTINGNUMBER11 = New System.Windows.Forms.TextBox()
        Me.txtEContact_Name1 = New System.Windows.Forms.TextBox()
        Me.txtEPHONE1 = New System.Windows.Forms.TextBox()
        Me.txtEADDRESS1 = New System.Windows.Forms.TextBox()
        Me.TabAssets1 = New System.Windows.Forms.TabPage()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.tbcControl2 = New System.Windows.Forms.TabControl()
        Me.TabEmploymentBanking2 = New System.Windows.Forms.TabPage()
        Me.TabAssets2 = New System.Windows.Forms.TabPage()
        Me.TabLetters1 = New System.Windows.Forms.TabPage()
        Me.TabLetters2 = New System.Windows.Forms.TabPage()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.txtPaymentStartDate1 = New System.Windows.Forms.TextBox()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.txtPaymentAmount1 = New System.Windows.Forms.TextBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.txtPaymentAmount2 = New System.Windows.Forms.TextBox()
        Me.lbl72 = New System.Windows.Forms.Label()
        Me.txtPaymentStartDate2 = New System.Windows.Forms.TextBox()
        Me.chkLetter122 = New System.Windows.Forms.CheckBox()
        Me.chkLetter022 = New System.Windows.Forms.CheckBox()
        Me.chkLetter032 = New System.Windows.Forms.CheckBox()
        Me.chkLetter042 = New System.Windows.Forms.CheckBox()
        Me.chkLetter052 = New System.Windows.Forms.CheckBox()
        Me.chkLetter102 = New System.Windows.Forms.CheckBox()
        Me.chkLetter072 = New System.Windows.Forms.CheckBox()
        Me.chkLetter092 = New System.Windows.Forms.CheckBox()
        Me.chkLetter082 = New System.Windows.Forms.CheckBox()
        Me.txtToPrintDate032 = New System.Windows.Forms.TextBox()
        Me.txtToPrintDate042 = New System.Windows.Forms.TextBox()
        Me.txtToPrintDate052 = New System.Windows.Forms.TextBox()
        Me.txtToPrintDate122 = New System.Windows.Forms.TextBox()
        Me.txtToPrintDate062 = New System.Windows.Forms.TextBox()
        Me.txtToPrintDate072 = New System.Windows.Forms.TextBox()
        Me.txtToPrintDate082 = New System.Windows.Forms.TextBox()
        Me.txtToPrintDate092 = New System.Windows.Forms.TextBox()
        Me.txtToPrintDate102 = New System.Windows.Forms.TextBox()
        Me.chkLetter062 = New System.Windows.Forms.CheckBox()
        Me.txtToPrintDate022 = New System.Windows.Forms.TextBox()
        Me.lblPrintedDate022 = New System.Windows.Forms.Label()
        Me.lblPrintedDate032 = New System.Windows.Forms.Label()
        Me.lblPrintedDate042 = New System.Windows.Forms.Label()
        Me.lblPrintedDate052 = New System.Windows.Forms.Label()
        Me.lblPrintedDate062 = New System.Windows.Forms.Label()
        Me.lblPrintedDate102 = New System.Windows.Forms.Label()
        Me.lblPrintedDate092 = New System.Windows.Forms.Label()
        Me.lblPrintedDate082 = New System.Windows.Forms.Label()
        Me.lblPrintedDate072 = New System.Windows.Forms.Label()
        Me.lblPrintedDate122 = New System.Windows.Forms.Label()
        Me.txtDueDate082 = New System.Windows.Forms.TextBox()
        Me.txtDueDate092 = New System.Windows.Forms.TextBox()
        Me.txtDueDate102 = New System.Windows.Forms.TextBox()
        Me.txtDueDate062 = New System.Windows.Forms.TextBox()
        Me.txtDueDate072 = New System.Windows.Forms.TextBox()
        Me.txtDueDate032 = New System.Windows.Forms.TextBox()
        Me.txtDueDate042 = New System.Windows.Forms.TextBox()
        Me.txtDueDate052 = New System.Windows.Forms.TextBox()
        Me.txtDueDate122 = New System.Windows.Forms.TextBox()
        Me.txtDueDate022 = New System.Windows.Forms.TextBox()
        Me.chkNeedLetter022 = New System.Windows.Forms.CheckBox()
        Me.chkNeedLetter032 = New System.Windows.Forms.CheckBox()
        Me.chkNeedLetter042 = New System.Windows.Forms.CheckBox()
        Me.chkNeedLetter052 = New System.Windows.Forms.CheckBox()
        Me.chkNeedLetter062 = New System.Windows.Forms.CheckBox()
        Me.chkNeedLetter072 = New System.Windows.Forms.CheckBox()
        Me.chkNeedLetter082 = New System.Windows.Forms.CheckBox()
        Me.chkNeedLetter092 = New System.Windows.Forms.CheckBox()
        Me.chkNeedLetter102 = New System.Windows.Forms.CheckBox()
        Me.lbl75 = New System.Windows.Forms.Label()
        Me.lbl74 = New System.Windows.Forms.Label()
        Me.lbl73 = New System.Windows.Forms.Label()
        Me.lbl76 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.lbl79 = New System.Windows.Forms.Label()
        Me.lbl80 = New System.Windows.Forms.Label()
        Me.lbl81 = New System.Windows.Forms.Label()
        Me.TabExpenses = New System.Windows.Forms.TabPage()
        Me.txtAPR1 = New System.Windows.Forms.TextBox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.chkChangeRate2 = New System.Windows.Forms.CheckBox()
        Me.chkChangeRate3 = New System.Windows.Forms.CheckBox()
        Me.chkChangeRate4 = New System.Windows.Forms.CheckBox()
        Me.chkChangeRate1 = New System.Windows.Forms.CheckBox()
        Me.txtAPR3 = New System.Windows.Forms.TextBox()
        Me.txtAPR4 = New System.Windows.Forms.TextBox()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.txtAPR2 = New System.Windows.Forms.TextBox()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.txtAPR5 = New System.Windows.Forms.TextBox()
        Me.chkChangeRate5 = New System.Windows.Forms.CheckBox()
        Me.txtTempDate2 = New System.Windows.Forms.TextBox()
        Me.txtTempDate5 = New System.Windows.Forms.TextBox()
        Me.txtTempDate4 = New System.Windows.Forms.TextBox()
        Me.txtTempDate3 = New System.Windows.Forms.TextBox()
        Me.txtTempDate1 = New System.Windows.Forms.TextBox()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.lblTotalPaidOJC = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.cmdViewAllPayments = New System.Windows.Forms.Button()
        Me.txtExpenseDate15 = New System.Windows.Forms.TextBox()
        Me.txtExpenseMemo15 = New System.Windows.Forms.TextBox()
        Me.txtExpenseAmount15 = New System.Windows.Forms.TextBox()
        Me.txtExpenseDate14 = New System.Windows.Forms.TextBox()
        Me.txtExpenseMemo14 = New System.Windows.Forms.TextBox()
        Me.txtExpenseAmount14 = New System.Windows.Forms.TextBox()
        Me.txtExpenseDate13 = New System.Windows.Forms.TextBox()
        Me.txtExpenseMemo13 = New System.Windows.Forms.TextBox()
        Me.txtExpenseAmount13 = New System.Windows.Forms.TextBox()
        Me.txtExpenseDate12 = New System.Windows.Forms.TextBox()
        Me.txtExpenseMemo12 = New System.Windows.Forms.TextBox()
        Me.txtExpenseAmount12 = New System.Windows.Forms.TextBox()
        Me.txtExpenseDate11 = New System.Windows.Forms.TextBox()
        Me.txtExpenseMemo11 = New System.Windows.Forms.TextBox()
        Me.txtExpenseAmount11 = New System.Windows.Forms.TextBox()
        Me.txtExpenseDate10 = New System.Windows.Forms.TextBox()
        Me.txtExpenseMemo10 = New System.Windows.Forms.TextBox()
        Me.txtExpenseAmount10 = New System.Windows.Forms.TextBox()
        Me.txtExpenseDate9 = New System.Windows.Forms.TextBox()
        Me.txtExpenseMemo9 = New System.Windows.Forms.TextBox()
        Me.txtExpenseAmount9 = New System.Windows.Forms.TextBox()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.txtCreditorsIDName1 = New System.Windows.Forms.TextBox()
        Me.chkCourtCostInterest = New System.Windows.Forms.CheckBox()
        Me.chkCompoundAPR = New System.Windows.Forms.CheckBox()
        Me.txtExpenseDate18 = New System.Windows.Forms.TextBox()
        Me.txtExpenseMemo18 = New System.Windows.Forms.TextBox()
        Me.txtExpenseAmount18 = New System.Windows.Forms.TextBox()
        Me.txtExpenseDate17 = New System.Windows.Forms.TextBox()
        Me.txtExpenseMemo17 = New System.Windows.Forms.TextBox()
        Me.txtExpenseAmount17 = New System.Windows.Forms.TextBox()
        Me.txtExpenseDate16 = New System.Windows.Forms.TextBox()
        Me.txtExpenseMemo16 = New System.Windows.Forms.TextBox()
        Me.txtExpenseAmount16 = New System.Windows.Forms.TextBox()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.lbl99 = New System.Windows.Forms.Label()
        Me.lbl100 = New System.Windows.Forms.Label()
        Me.lbl101 = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.lbl103 = New System.Windows.Forms.Label()
        Me.lbl104 = New System.Windows.Forms.Label()
        Me.lbl105 = New System.Windows.Forms.Label()
        Me.lbl106 = New System.Windows.Forms.Label()
        Me.chkNeedLetter021 = New System.Windows.Forms.CheckBox()
        Me.chkNeedLetter031 = New System.Windows.Forms.CheckBox()
        Me.chkNeedLetter041 = New System.Windows.Forms.CheckBox()
        Me.chkNeedLetter051 = New System.Windows.Forms.CheckBox()
        Me.chkNeedLetter061 = New System.Windows.Forms.CheckBox()
        Me.chkNeedLetter071 = New System.Windows.Forms.CheckBox()
        Me.chkNeedLetter081 = New System.Windows.Forms.CheckBox()
        Me.chkNeedLetter091 = New System.Windows.Forms.CheckBox()
        Me.chkNeedLetter101 = New System.Windows.Forms.CheckBox()
        Me.txtDueDate081 = New System.Windows.Forms.TextBox()
        Me.txtDueDate091 = New System.Windows.Forms.TextBox()
        Me.txtDueDate101 = New System.Windows.Forms.TextBox()
        Me.txtDueDate061 = New System.Windows.Forms.TextBox()
        Me.txtDueDate071 = New System.Windows.Forms.TextBox()
        Me.txtDueDate031 = New System.Windows.Forms.TextBox()
        Me.txtDueDate041 = New System.Windows.Forms.TextBox()
        Me.txtDueDate051 = New System.Windows.Forms.TextBox()
        Me.txtDueDate011 = New System.Windows.Forms.TextBox()
        Me.txtDueDate021 = New System.Windows.Forms.TextBox()
        Me.lblPrintedDate021 = New System.Windows.Forms.Label()
        Me.lblPrintedDate031 = New System.Windows.Forms.Label()
        Me.lblPrintedDate041 = New System.Windows.Forms.Label()
        Me.lblPrintedDate051 = New System.Windows.Forms.Label()
        Me.lblPrintedDate061 = New System.Windows.Forms.Label()
        Me.lblPrintedDate101 = New System.Windows.Forms.Label()
        Me.lblPrintedDate091 = New System.Windows.Forms.Label()
        Me.lblPrintedDate081 = New System.Windows.Forms.Label()
        Me.lblPrintedDate071 = New System.Windows.Forms.Label()
        Me.lblPrintedDate011 = New System.Windows.Forms.Label()
        Me.chkLetter011 = New System.Windows.Forms.CheckBox()
        Me.chkLetter021 = New System.Windows.Forms.CheckBox()
        Me.chkLetter031 = New System.Windows.Forms.CheckBox()
        Me.chkLetter041 = New System.Windows.Forms.CheckBox()
        Me.chkLetter051 = New System.Windows.Forms.CheckBox()
        Me.chkLetter101 = New System.Windows.Forms.CheckBox()
        Me.chkLetter071 = New System.Windows.Forms.CheckBox()
        Me.chkLetter091 = New System.Windows.Forms.CheckBox()
        Me.chkLetter081 = New System.Windows.Forms.CheckBox()
        Me.txtToPrintDate031 = New System.Windows.Forms.TextBox()
        Me.txtToPrintDate041 = New System.Windows.Forms.TextBox()
        Me.txtToPrintDate051 = New System.Windows.Forms.TextBox()
        Me.txtToPrintDate011 = New System.Windows.Forms.TextBox()
        Me.txtToPrintDate061 = New System.Windows.Forms.TextBox()
        Me.txtToPrintDate071 = New System.Windows.Forms.TextBox()
        Me.txtToPrintDate081 = New System.Windows.Forms.TextBox()
        Me.txtToPrintDate091 = New System.Windows.Forms.TextBox()
        Me.txtToPrintDate101 = New System.Windows.Forms.TextBox()
        Me.chkLetter061 = New System.Windows.Forms.CheckBox()
        Me.txtToPrintDate021 = New System.Windows.Forms.TextBox()
        Me.cmdResetDates2 = New System.Windows.Forms.Button()
        Me.rdoMonthly2 = New System.Windows.Forms.RadioButton()
        Me.rdoDays2 = New System.Windows.Forms.RadioButton()
        Me.rdoMonthly1 = New System.Windows.Forms.RadioButton()
        Me.rdoDays1 = New System.Windows.Forms.RadioButton()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.cmdResetDates1 = New System.Windows.Forms.Button()
        Me.txtNumberofDays2 = New System.Windows.Forms.TextBox()
        Me.lbl131 = New System.Windows.Forms.Label()
        Me.txtNumberofDays1 = New System.Windows.Forms.TextBox()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.txtDueDate012 = New System.Windows.Forms.TextBox()
        Me.lblPrintedDate012 = New System.Windows.Forms.Label()
        Me.chkLetter012 = New System.Windows.Forms.CheckBox()
        Me.chkNeedLetter112 = New System.Windows.Forms.CheckBox()
        Me.txtDueDate112 = New System.Windows.Forms.TextBox()
        Me.lblPrintedDate112 = New System.Windows.Forms.Label()
        Me.chkLetter112 = New System.Windows.Forms.CheckBox()
        Me.txtToPrintDate112 = New System.Windows.Forms.TextBox()
        Me.txtToPrintDate012 = New System.Windows.Forms.TextBox()
        Me.chkNeedLetter111 = New System.Windows.Forms.CheckBox()
        Me.txtDueDate111 = New System.Windows.Forms.TextBox()
        Me.lblPrintedDate111 = New System.Windows.Forms.Label()
        Me.chkLetter111 = New System.Windows.Forms.CheckBox()
        Me.txtToPrintDate111 = New System.Windows.Forms.TextBox()
        Me.cboDebtorPay4 = New System.Windows.Forms.ComboBox()
        Me.cboDebtorPay3 = New System.Windows.Forms.ComboBox()
        Me.cboDebtorPay2 = New System.Windows.Forms.ComboBox()
        Me.cboDebtorPay1 = New System.Windows.Forms.ComboBox()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.cboDebtorPay5 = New System.Windows.Forms.ComboBox()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.chkDeleteReview1 = New System.Windows.Forms.CheckBox()
        Me.txtReviewDate1 = New System.Windows.Forms.TextBox()
        Me.lbl140 = New System.Windows.Forms.Label()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.txtReviewDescription1 = New System.Windows.Forms.TextBox()
        Me.lbl141 = New System.Windows.Forms.Label()
        Me.txtReviewDescription10 = New System.Windows.Forms.TextBox()
        Me.chkDeleteReview10 = New System.Windows.Forms.CheckBox()
        Me.txtReviewDate10 = New System.Windows.Forms.TextBox()
        Me.txtReviewDescription9 = New System.Windows.Forms.TextBox()
        Me.chkDeleteReview9 = New System.Windows.Forms.CheckBox()
        Me.txtReviewDate9 = New System.Windows.Forms.TextBox()
        Me.txtReviewDescription8 = New System.Windows.Forms.TextBox()
        Me.chkDeleteReview8 = New System.Windows.Forms.CheckBox()
        Me.txtReviewDate8 = New System.Windows.Forms.TextBox()
        Me.txtReviewDescription7 = New System.Windows.Forms.TextBox()
        Me.chkDeleteReview7 = New System.Windows.Forms.CheckBox()
        Me.txtReviewDate7 = New System.Windows.Forms.TextBox()
        Me.txtReviewDescription6 = New System.Windows.Forms.TextBox()
        Me.chkDeleteReview6 = New System.Windows.Forms.CheckBox()
        Me.txtReviewDate6 = New System.Windows.Forms.TextBox()
        Me.txtReviewDescription5 = New System.Windows.Forms.TextBox()
        Me.chkDeleteReview5 = New System.Windows.Forms.CheckBox()
        Me.txtReviewDate5 = New System.Windows.Forms.TextBox()
        Me.txtReviewDescription4 = New System.Windows.Forms.TextBox()
        Me.chkDeleteReview4 = New System.Windows.Forms.CheckBox()
        Me.txtReviewDate4 = New System.Windows.Forms.TextBox()
        Me.txtReviewDescription3 = New System.Windows.Forms.TextBox()
        Me.chkDeleteReview3 = New System.Windows.Forms.CheckBox()
        Me.txtReviewDate3 = New System.Windows.Forms.TextBox()
        Me.txtReviewDescription2 = New System.Windows.Forms.TextBox()
        Me.chkDeleteReview2 = New System.Windows.Forms.CheckBox()
        Me.txtReviewDate2 = New System.Windows.Forms.TextBox()
        Me.lblReviewHeader = New System.Windows.Forms.Label()
        Me.tbcControl3 = New System.Windows.Forms.TabControl()
        Me.TabStyle = New System.Windows.Forms.TabPage()
        Me.TabSolicitationLetters = New System.Windows.Forms.TabPage()
        Me.chkNeedLetter11 = New System.Windows.Forms.CheckBox()
        Me.chkNeedLetter10 = New System.Windows.Forms.CheckBox()
        Me.chkNeedLetter09 = New System.Windows.Forms.CheckBox()
        Me.chkNeedLetter02 = New System.Windows.Forms.CheckBox()
        Me.chkNeedLetter08 = New System.Windows.Forms.CheckBox()
        Me.chkNeedLetter07 = New System.Windows.Forms.CheckBox()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.Label150 = New System.Windows.Forms.Label()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.Label152 = New System.Windows.Forms.Label()
        Me.Label153 = New System.Windows.Forms.Label()
        Me.Label155 = New System.Windows.Forms.Label()
        Me.Label156 = New System.Windows.Forms.Label()
        Me.chkNeedLetter03 = New System.Windows.Forms.CheckBox()
        Me.chkNeedLetter04 = New System.Windows.Forms.CheckBox()
        Me.chkNeedLetter05 = New System.Windows.Forms.CheckBox()
        Me.chkNeedLetter06 = New System.Windows.Forms.CheckBox()
        Me.lblPrintedDate03 = New System.Windows.Forms.Label()
        Me.lblPrintedDate04 = New System.Windows.Forms.Label()
        Me.lblPrintedDate05 = New System.Windows.Forms.Label()
        Me.lblPrintedDate06 = New System.Windows.Forms.Label()
        Me.lblPrintedDate07 = New System.Windows.Forms.Label()
        Me.lblPrintedDate11 = New System.Windows.Forms.Label()
        Me.lblPrintedDate10 = New System.Windows.Forms.Label()
        Me.lblPrintedDate09 = New System.Windows.Forms.Label()
        Me.lblPrintedDate08 = New System.Windows.Forms.Label()
        Me.lblPrintedDate02 = New System.Windows.Forms.Label()
        Me.chkLetter02 = New System.Windows.Forms.CheckBox()
        Me.chkLetter03 = New System.Windows.Forms.CheckBox()
        Me.chkLetter04 = New System.Windows.Forms.CheckBox()
        Me.chkLetter05 = New System.Windows.Forms.CheckBox()
        Me.chkLetter06 = New System.Windows.Forms.CheckBox()
        Me.chkLetter11 = New System.Windows.Forms.CheckBox()
        Me.chkLetter08 = New System.Windows.Forms.CheckBox()
        Me.chkLetter10 = New System.Windows.Forms.CheckBox()
        Me.chkLetter09 = New System.Windows.Forms.CheckBox()
        Me.txtToPrintDate04 = New System.Windows.Forms.TextBox()
        Me.txtToPrintDate05 = New System.Windows.Forms.TextBox()
        Me.txtToPrintDate06 = New System.Windows.Forms.TextBox()
        Me.txtToPrintDate02 = New System.Windows.Forms.TextBox()
        Me.txtToPrintDate07 = New System.Windows.Forms.TextBox()
        Me.txtToPrintDate08 = New System.Windows.Forms.TextBox()
        Me.txtToPrintDate09 = New System.Windows.Forms.TextBox()
        Me.txtToPrintDate10 = New System.Windows.Forms.TextBox()
        Me.txtToPrintDate11 = New System.Windows.Forms.TextBox()
        Me.chkLetter07 = New System.Windows.Forms.CheckBox()
        Me.txtToPrintDate03 = New System.Windows.Forms.TextBox()
        Me.Label268 = New System.Windows.Forms.Label()
        Me.txtLetterReviewDate1 = New System.Windows.Forms.TextBox()
        Me.Label269 = New System.Windows.Forms.Label()
        Me.Label270 = New System.Windows.Forms.Label()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.lbl274 = New System.Windows.Forms.Label()
        Me.txtLetterReviewDate2 = New System.Windows.Forms.TextBox()
        Me.lstReview = New System.Windows.Forms.ListBox()
        Me.Label277 = New System.Windows.Forms.Label()
        Me.Label278 = New System.Windows.Forms.Label()
        Me.Label245 = New System.Windows.Forms.Label()
        Me.Label224 = New System.Windows.Forms.Label()
        Me.txtDueDate121 = New System.Windows.Forms.TextBox()
        Me.lblPrintedDate121 = New System.Windows.Forms.Label()
        Me.txtToPrintDate121 = New System.Windows.Forms.TextBox()
        Me.chkLetter121 = New System.Windows.Forms.CheckBox()
        Me.Label363 = New System.Windows.Forms.Label()
        Me.txtReviewDate = New System.Windows.Forms.TextBox()
        Me.txtNumberofDays = New System.Windows.Forms.TextBox()
        Me.Label364 = New System.Windows.Forms.Label()
        Me.rdoMonthly = New System.Windows.Forms.RadioButton()
        Me.rdoDays = New System.Windows.Forms.RadioButton()
        Me.cmdResetDates = New System.Windows.Forms.Button()
        Me.Label221 = New System.Windows.Forms.Label()
        Me.Label228 = New System.Windows.Forms.Label()
        Me.Label229 = New System.Windows.Forms.Label()
        Me.Label230 = New System.Windows.Forms.Label()
        Me.Label279 = New System.Windows.Forms.Label()
        Me.Label314 = New System.Windows.Forms.Label()
        Me.Label337 = New System.Windows.Forms.Label()
        Me.Label340 = New System.Windows.Forms.Label()
        Me.Label341 = New System.Windows.Forms.Label()
        Me.Label342 = New System.Windows.Forms.Label()
        Me.Label345 = New System.Windows.Forms.Label()
        Me.Label346 = New System.Windows.Forms.Label()
        Me.Label347 = New System.Windows.Forms.Label()
        Me.Label348 = New System.Windows.Forms.Label()
        Me.Label349 = New System.Windows.Forms.Label()
        Me.Label350 = New System.Windows.Forms.Label()
        Me.Label351 = New System.Windows.Forms.Label()
        Me.Label352 = New System.Windows.Forms.Label()
        Me.Label353 = New System.Windows.Forms.Label()
        Me.Label354 = New System.Windows.Forms.Label()
        Me.Label355 = New System.Windows.Forms.Label()
        Me.Label356 = New System.Windows.Forms.Label()
        Me.Label357 = New System.Windows.Forms.Label()
        Me.Label358 = New System.Windows.Forms.Label()
        Me.Label359 = New System.Windows.Forms.Label()
        Me.Label360 = New System.Windows.Forms.Label()
        Me.Label361 = New System.Windows.Forms.Label()
        Me.Label362 = New System.Windows.Forms.Label()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.txtPaymentStartDate = New System.Windows.Forms.TextBox()
        Me.tbcControl4 = New System.Windows.Forms.TabControl()
        Me.TabDebtorPayments = New System.Windows.Forms.TabPage()
        Me.TabCreditorPayments = New System.Windows.Forms.TabPage()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.txtAccountType4 = New System.Windows.Forms.TextBox()
        Me.txtAccountType5 = New System.Windows.Forms.TextBox()
        Me.txtAccountType3 = New System.Windows.Forms.TextBox()
        Me.txtAccountType2 = New System.Windows.Forms.TextBox()
        Me.txtAccountType1 = New System.Windows.Forms.TextBox()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.txtASSETS11 = New System.Windows.Forms.TextBox()
        Me.txtASSETSDATE11 = New System.Windows.Forms.TextBox()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.txtOTHER31 = New System.Windows.Forms.TextBox()
        Me.txtOTHER41 = New System.Windows.Forms.TextBox()
        Me.txtOtherDate41 = New System.Windows.Forms.TextBox()
        Me.Label251 = New System.Windows.Forms.Label()
        Me.txtOtherDate31 = New System.Windows.Forms.TextBox()
        Me.Label157 = New System.Windows.Forms.Label()
        Me.txtOtherDate21 = New System.Windows.Forms.TextBox()
        Me.Label154 = New System.Windows.Forms.Label()
        Me.txtOtherDate11 = New System.Windows.Forms.TextBox()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.txtOtherDate42 = New System.Windows.Forms.TextBox()
        Me.Label252 = New System.Windows.Forms.Label()
        Me.txtOtherDate32 = New System.Windows.Forms.TextBox()
        Me.Label254 = New System.Windows.Forms.Label()
        Me.txtOTHER32 = New System.Windows.Forms.TextBox()
        Me.txtOTHER42 = New System.Windows.Forms.TextBox()
        Me.txtASSETS22 = New System.Windows.Forms.TextBox()
        Me.txtASSETSDATE22 = New System.Windows.Forms.TextBox()
        Me.Label260 = New System.Windows.Forms.Label()
        Me.Label262 = New System.Windows.Forms.Label()
        Me.txtOtherDate22 = New System.Windows.Forms.TextBox()
        Me.Label265 = New System.Windows.Forms.Label()
        Me.Label266 = New System.Windows.Forms.Label()
        Me.txtOtherDate12 = New System.Windows.Forms.TextBox()
        Me.Label297 = New System.Windows.Forms.Label()
        Me.txtAccountValue = New System.Windows.Forms.TextBox()
        Me.chkMarkDebtor1 = New System.Windows.Forms.CheckBox()
        Me.chkIsJudgment1 = New System.Windows.Forms.CheckBox()
        Me.chkIsCollection1 = New System.Windows.Forms.CheckBox()
        Me.chkActivePayment1 = New System.Windows.Forms.CheckBox()
        Me.chkActiveExecution1 = New System.Windows.Forms.CheckBox()
        Me.chkActiveDebtor1 = New System.Windows.Forms.CheckBox()
        Me.chkActiveDebtor2 = New System.Windows.Forms.CheckBox()
        Me.chkActiveExecution2 = New System.Windows.Forms.CheckBox()
        Me.chkActivePayment2 = New System.Windows.Forms.CheckBox()
        Me.chkIsCollection2 = New System.Windows.Forms.CheckBox()
        Me.chkIsJudgment2 = New System.Windows.Forms.CheckBox()
        Me.chkCreditorMarked1 = New System.Windows.Forms.CheckBox()
        Me.chkActiveCreditor1 = New System.Windows.Forms.CheckBox()
        Me.TabCurrentGarnishments = New System.Windows.Forms.TabPage()
        Me.Label369 = New System.Windows.Forms.Label()
        Me.Label367 = New System.Windows.Forms.Label()
        Me.txtDOB1 = New System.Windows.Forms.TextBox()
        Me.Label366 = New System.Windows.Forms.Label()
        Me.Label300 = New System.Windows.Forms.Label()
        Me.Label298 = New System.Windows.Forms.Label()
        Me.txtDebtorSSN1 = New System.Windows.Forms.TextBox()
        Me.txtDOB4 = New System.Windows.Forms.TextBox()
        Me.txtDebtorSSN4 = New System.Windows.Forms.TextBox()
        Me.txtDOB3 = New System.Windows.Forms.TextBox()
        Me.txtDebtorSSN3 = New System.Windows.Forms.TextBox()
        Me.Label372 = New System.Windows.Forms.Label()
        Me.txtDOB2 = New System.Windows.Forms.TextBox()
        Me.Label375 = New System.Windows.Forms.Label()
        Me.txtDebtorSSN2 = New System.Windows.Forms.TextBox()
        Me.Label370 = New System.Windows.Forms.Label()
        Me.Label368 = New System.Windows.Forms.Label()
        Me.Label365 = New System.Windows.Forms.Label()
        Me.txtStartDate = New System.Windows.Forms.TextBox()
        Me.Label387 = New System.Windows.Forms.Label()
        Me.txtGarnisheeName = New System.Windows.Forms.TextBox()
        Me.Label388 = New System.Windows.Forms.Label()
        Me.txtGarnishmentDescription = New System.Windows.Forms.TextBox()
        Me.txtGarnisheeContact = New System.Windows.Forms.TextBox()
        Me.Label385 = New System.Windows.Forms.Label()
        Me.Label391 = New System.Windows.Forms.Label()
        Me.txtGarnisheeAddress2 = New System.Windows.Forms.TextBox()
        Me.Label390 = New System.Windows.Forms.Label()
        Me.txtGarnisheeAddress1 = New System.Windows.Forms.TextBox()
        Me.Label392 = New System.Windows.Forms.Label()
        Me.txtGarnisheePhone = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rdoOther = New System.Windows.Forms.RadioButton()
        Me.rdoWage = New System.Windows.Forms.RadioButton()
        Me.rdoBank = New System.Windows.Forms.RadioButton()
        Me.Label393 = New System.Windows.Forms.Label()
        Me.txtGarnishmentCounty = New System.Windows.Forms.TextBox()
        Me.chkGarnishmentMarked = New System.Windows.Forms.CheckBox()
        Me.txtEndDate = New System.Windows.Forms.TextBox()
        Me.Label394 = New System.Windows.Forms.Label()
        Me.txtGarnishmentNote = New System.Windows.Forms.TextBox()
        Me.chkPossExecution1 = New System.Windows.Forms.CheckBox()
        Me.chkPossExecution2 = New System.Windows.Forms.CheckBox()
        Me.Label440 = New System.Windows.Forms.Label()
        Me.Label441 = New System.Windows.Forms.Label()
        Me.Label442 = New System.Windows.Forms.Label()
        Me.Label443 = New System.Windows.Forms.Label()
        Me.Label444 = New System.Windows.Forms.Label()
        Me.Label445 = New System.Windows.Forms.Label()
        Me.Label446 = New System.Windows.Forms.Label()
        Me.Label447 = New System.Windows.Forms.Label()
        Me.Label448 = New System.Windows.Forms.Label()
        Me.Label449 = New System.Windows.Forms.Label()
        Me.Label450 = New System.Windows.Forms.Label()
        Me.Label451 = New System.Windows.Forms.Label()
        Me.Label452 = New System.Windows.Forms.Label()
        Me.Label453 = New System.Windows.Forms.Label()
        Me.Label454 = New System.Windows.Forms.Label()
        Me.Label455 = New System.Windows.Forms.Label()
        Me.Label456 = New System.Windows.Forms.Label()
        Me.Label457 = New System.Windows.Forms.Label()
        Me.Label275 = New System.Windows.Forms.Label()
        Me.Label437 = New System.Windows.Forms.Label()
        Me.chkActivePayments = New System.Windows.Forms.CheckBox()
        Me.chkNeither1 = New System.Windows.Forms.CheckBox()
        Me.chkNeither2 = New System.Windows.Forms.CheckBox()
        Me.lblIDNumberS = New System.Windows.Forms.Label()
        Me.txtIDNumberSolicit = New System.Windows.Forms.TextBox()
        Me.Label210 = New System.Windows.Forms.Label()
        Me.txtCaseNumberLetters = New System.Windows.Forms.TextBox()
        Me.chkNeedLetter121 = New System.Windows.Forms.CheckBox()
        Me.chkNeedLetter011 = New System.Windows.Forms.CheckBox()
        Me.chkNeedLetter122 = New System.Windows.Forms.CheckBox()
        Me.chkNeedLetter012 = New System.Windows.Forms.CheckBox()
        Me.lblLetterInfo = New System.Windows.Forms.Label()
        Me.cmdAddNewCreditor1 = New System.Windows.Forms.Button()
        Me.txtCaseNumber = New System.Windows.Forms.TextBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.reportDocument1 = New CrystalDecisions.CrystalReports.Engine.ReportDocument()
        Me.Label248 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label439 = New System.Windows.Forms.Label()
        Me.Label436 = New System.Windows.Forms.Label()
        Me.Label458 = New System.Windows.Forms.Label()
        Me.Label460 = New System.Windows.Forms.Label()
        Me.txtAttorneyPhone = New System.Windows.Forms.TextBox()
        Me.txtPaidBy5 = New System.Windows.Forms.TextBox()
        Me.txtPaidBy1 = New System.Windows.Forms.TextBox()
        Me.txtPaidBy2 = New System.Windows.Forms.TextBox()
        Me.txtPaidBy3 = New System.Windows.Forms.TextBox()
        Me.txtPaidBy4 = New System.Windows.Forms.TextBox()
        Me.cboPaidID = New System.Windows.Forms.ComboBox()
        Me.txtReviewInterest = New System.Windows.Forms.TextBox()
        Me.Label463 = New System.Windows.Forms.Label()
        Me.lblOwedCourtCosts1 = New System.Windows.Forms.Label()
        Me.Label461 = New System.Windows.Forms.Label()
        Me.lblOwedCreditorFees1 = New System.Windows.Forms.Label()
        Me.txtScore21 = New System.Windows.Forms.TextBox()
        Me.txtScore11 = New System.Windows.Forms.TextBox()
        Me.txtScore22 = New System.Windows.Forms.TextBox()
        Me.txtScore12 = New System.Windows.Forms.TextBox()
        Me.Label464 = New System.Windows.Forms.Label()
        Me.Label462 = New System.Windows.Forms.Label()
        Me.lblAdjustedTotalExpenses = New System.Windows.Forms.Label()
        Me.chkCollectionFee = New System.Windows.Forms.CheckBox()
        Me.Label465 = New System.Windows.Forms.Label()
        Me.lblAdjustedOwed = New System.Windows.Forms.Label()
        Me.Label466 = New System.Windows.Forms.Label()
        Me.Label467 = New System.Windows.Forms.Label()
        Me.Label468 = New System.Windows.Forms.Label()
        Me.Label469 = New System.Windows.Forms.Label()
        Me.Label470 = New System.Windows.Forms.Label()
        Me.Label471 = New System.Windows.Forms.Label()
        Me.Label472 = New System.Windows.Forms.Label()
        Me.Label473 = New System.Windows.Forms.Label()
        Me.TabControl5 = New System.Windows.Forms.TabControl()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label474 = New System.Windows.Forms.Label()
        Me.Label475 = New System.Windows.Forms.Label()
        Me.Label476 = New System.Windows.Forms.Label()
        Me.Label477 = New System.Windows.Forms.Label()
        Me.Label478 = New System.Windows.Forms.Label()
        Me.Label479 = New System.Windows.Forms.Label()
        Me.Label480 = New System.Windows.Forms.Label()
        Me.Label481 = New System.Windows.Forms.Label()
        Me.Label482 = New System.Windows.Forms.Label()
        Me.Label483 = New System.Windows.Forms.Label()
        Me.Label484 = New System.Windows.Forms.Label()
        Me.Label485 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label486 = New System.Windows.Forms.Label()
        Me.Label487 = New System.Windows.Forms.Label()
        Me.Label488 = New System.Windows.Forms.Label()
        Me.MonthCalendar5 = New System.Windows.Forms.MonthCalendar()
        Me.Label489 = New System.Windows.Forms.Label()
        Me.Label490 = New System.Windows.Forms.Label()
        Me.Label491 = New System.Windows.Forms.Label()
        Me.Label492 = New System.Windows.Forms.Label()
        Me.Label493 = New System.Windows.Forms.Label()
        Me.Label494 = New System.Windows.Forms.Label()
        Me.Label495 = New System.Windows.Forms.Label()
        Me.Label496 = New System.Windows.Forms.Label()
        Me.Label497 = New System.Windows.Forms.Label()
        Me.Label498 = New System.Windows.Forms.Label()
        Me.Label499 = New System.Windows.Forms.Label()
        Me.Label500 = New System.Windows.Forms.Label()
        Me.Label501 = New System.Windows.Forms.Label()
        Me.Label502 = New System.Windows.Forms.Label()
        Me.Label503 = New System.Windows.Forms.Label()
        Me.Label504 = New System.Windows.Forms.Label()
        Me.Label505 = New System.Windows.Forms.Label()
        Me.Label506 = New System.Windows.Forms.Label()
        Me.Label507 = New System.Windows.Forms.Label()
        Me.Label508 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Label509 = New System.Windows.Forms.Label()
        Me.Label510 = New System.Windows.Forms.Label()
        Me.Label511 = New System.Windows.Forms.Label()
        Me.Label512 = New System.Windows.Forms.Label()
        Me.Label513 = New System.Windows.Forms.Label()
        Me.Label514 = New System.Windows.Forms.Label()
        Me.Label515 = New System.Windows.Forms.Label()
        Me.Label516 = New System.Windows.Forms.Label()
        Me.Label517 = New System.Windows.Forms.Label()
        Me.Label518 = New System.Windows.Forms.Label()
        Me.Label519 = New System.Windows.Forms.Label()
        Me.Label520 = New System.Windows.Forms.Label()
        Me.Label521 = New System.Windows.Forms.Label()
        Me.Label522 = New System.Windows.Forms.Label()
        Me.Label523 = New System.Windows.Forms.Label()
        Me.Label524 = New System.Windows.Forms.Label()
        Me.Label525 = New System.Windows.Forms.Label()
        Me.Label526 = New System.Windows.Forms.Label()
        Me.Label527 = New System.Windows.Forms.Label()
        Me.Label528 = New System.Windows.Forms.Label()
        Me.Label529 = New System.Windows.Forms.Label()
        Me.Label530 = New System.Windows.Forms.Label()
        Me.Label531 = New System.Windows.Forms.Label()
        Me.Label532 = New System.Windows.Forms.Label()
        Me.Label533 = New System.Windows.Forms.Label()
        Me.Label534 = New System.Windows.Forms.Label()
        Me.Label535 = New System.Windows.Forms.Label()
        Me.Label536 = New System.Windows.Forms.Label()
        Me.Label537 = New System.Windows.Forms.Label()
        Me.Label538 = New System.Windows.Forms.Label()
        Me.Label539 = New System.Windows.Forms.Label()
        Me.Label540 = New System.Windows.Forms.Label()
        Me.Label541 = New System.Windows.Forms.Label()
        Me.Label542 = New System.Windows.Forms.Label()
        Me.Label543 = New System.Windows.Forms.Label()
        Me.Label544 = New System.Windows.Forms.Label()
        Me.Label545 = New System.Windows.Forms.Label()
        Me.Label546 = New System.Windows.Forms.Label()
        Me.Label547 = New System.Windows.Forms.Label()
        Me.Label548 = New System.Windows.Forms.Label()
        Me.Label549 = New System.Windows.Forms.Label()
        Me.Label550 = New System.Windows.Forms.Label()
        Me.txtClosedDate = New System.Windows.Forms.TextBox()
        Me.lbl551 = New System.Windows.Forms.Label()
        Me.lbl552 = New System.Windows.Forms.Label()
        Me.txtSOLDate = New System.Windows.Forms.TextBox()
        Me.Label555 = New System.Windows.Forms.Label()
        Me.lblAge1 = New System.Windows.Forms.Label()
        Me.Label556 = New System.Windows.Forms.Label()
        Me.Label557 = New System.Windows.Forms.Label()
        Me.lblAge2 = New System.Windows.Forms.Label()
        Me.lblTotalJCFees = New System.Windows.Forms.Label()
        Me.lblTotalRecoveryFees = New System.Windows.Forms.Label()
        Me.lblTotalRebates = New System.Windows.Forms.Label()
        Me.lblTotalPayments = New System.Windows.Forms.Label()
        Me.Label558 = New System.Windows.Forms.Label()
        Me.lblTotalInterest = New System.Windows.Forms.Label()
        Me.lblTotalPrinInt = New System.Windows.Forms.Label()
        Me.lblTotalCourtCosts = New System.Windows.Forms.Label()
        Me.lblInterestSince5 = New System.Windows.Forms.Label()
        Me.txtReasonForClose = New System.Windows.Forms.TextBox()
        Me.TabPrint = New System.Windows.Forms.TabPage()
        Me.lstLetters = New System.Windows.Forms.ListBox()
        Me.lblLetterName = New System.Windows.Forms.Label()
        Me.Label565 = New System.Windows.Forms.Label()
        Me.lblPathName = New System.Windows.Forms.Label()
        Me.Label562 = New System.Windows.Forms.Label()
        Me.txtCopies = New System.Windows.Forms.TextBox()
        Me.Label563 = New System.Windows.Forms.Label()
        Me.Label566 = New System.Windows.Forms.Label()
        Me.txtDateOwed = New System.Windows.Forms.TextBox()
        Me.cmdMonthlyStatement1 = New System.Windows.Forms.Button()
        Me.cmdStatementOfAccount1 = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.rdoNoUpdates1 = New System.Windows.Forms.RadioButton()
        Me.Label567 = New System.Windows.Forms.Label()
        Me.rdoAnnualUpdates1 = New System.Windows.Forms.RadioButton()
        Me.rdoBiAnnualUpdates1 = New System.Windows.Forms.RadioButton()
        Me.rdoQuarterlyUpdates1 = New System.Windows.Forms.RadioButton()
        Me.rdoMonthlyUpdates1 = New System.Windows.Forms.RadioButton()
        Me.cmdPayAsYouGo1 = New System.Windows.Forms.Button()
        Me.cmdJDStatementOfAccount = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.rdoDebtor2 = New System.Windows.Forms.RadioButton()
        Me.rdoDebtor1 = New System.Windows.Forms.RadioButton()
        Me.lbl568 = New System.Windows.Forms.Label()
        Me.txtLastWorked = New System.Windows.Forms.TextBox()
        Me.TabNotes1 = New System.Windows.Forms.TabPage()
        Me.TabRemarks2 = New System.Windows.Forms.TabPage()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.txtAttachedIDNumber1 = New System.Windows.Forms.TextBox()
        Me.Label569 = New System.Windows.Forms.Label()
        Me.txtLetterName1 = New System.Windows.Forms.TextBox()
        Me.Label570 = New System.Windows.Forms.Label()
        Me.CmdNamePath1 = New System.Windows.Forms.Button()
        Me.cmdDelete1 = New System.Windows.Forms.Button()
        Me.cmdNew1 = New System.Windows.Forms.Button()
        Me.lstDocList1 = New System.Windows.Forms.ListBox()
        Me.cmdLetterSave1 = New System.Windows.Forms.Button()
        Me.Label573 = New System.Windows.Forms.Label()
        Me.txtGarnishDays = New System.Windows.Forms.TextBox()
        Me.txtSOLStartDate = New System.Windows.Forms.TextBox()
        Me.lblWhoAssigned = New System.Windows.Forms.Label()
        Me.lbl574 = New System.Windows.Forms.Label()
        Me.Label575 = New System.Windows.Forms.Label()
        Me.cboCollectionType = New System.Windows.Forms.ComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblSettle = New System.Windows.Forms.Label()
        Me.LinkLabel5 = New System.Windows.Forms.LinkLabel()
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label578 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar()
        Me.cmdLockUnlockCreditor2 = New System.Windows.Forms.Button()
        Me.cboInActiveCreditor2 = New System.Windows.Forms.ComboBox()
        Me.cboActiveCreditor2 = New System.Windows.Forms.ComboBox()
        Me.Label159 = New System.Windows.Forms.Label()
        Me.Label160 = New System.Windows.Forms.Label()
        Me.Label172 = New System.Windows.Forms.Label()
        Me.Line586 = New System.Windows.Forms.Label()
        Me.Label587 = New System.Windows.Forms.Label()
        Me.Label588 = New System.Windows.Forms.Label()
        Me.txtCreditorOther1 = New System.Windows.Forms.TextBox()
        Me.Label180 = New System.Windows.Forms.Label()
        Me.lblOwedCreditor2 = New System.Windows.Forms.Label()
        Me.Label197 = New System.Windows.Forms.Label()
        Me.Label196 = New System.Windows.Forms.Label()
        Me.cmdRemoveCreditor1 = New System.Windows.Forms.Button()
        Me.lblOwedCreditor3 = New System.Windows.Forms.Label()
        Me.cmdOpenLetter3 = New System.Windows.Forms.Button()
        Me.cmdOpenLetter1 = New System.Windows.Forms.Button()
        Me.chkDoNotCall1 = New System.Windows.Forms.CheckBox()
        Me.chkDoNotCall2 = New System.Windows.Forms.CheckBox()
        Me.Label585 = New System.Windows.Forms.Label()
        Me.txtSavedInterest = New System.Windows.Forms.TextBox()
        Me.txtSavedRebates = New System.Windows.Forms.TextBox()
        Me.Label589 = New System.Windows.Forms.Label()
        Me.lblSettleHeader1 = New System.Windows.Forms.Label()
        Me.cboStateName = New System.Windows.Forms.ComboBox()
        Me.Label591 = New System.Windows.Forms.Label()
        Me.Label158 = New System.Windows.Forms.Label()
        Me.Label147 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label263 = New System.Windows.Forms.Label()
        Me.Label259 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.lblAmountC = New System.Windows.Forms.Label()
        Me.lblDateC = New System.Windows.Forms.Label()
        Me.lblYourPercent1 = New System.Windows.Forms.Label()
        Me.lblClientNotesHeader = New System.Windows.Forms.Label()
        Me.Label593 = New System.Windows.Forms.Label()
        Me.txtBackColor = New System.Windows.Forms.TextBox()
        Me.lblUserDefinedG2 = New System.Windows.Forms.Label()
        Me.txtGarnOther2 = New System.Windows.Forms.TextBox()
        Me.lblUserDefinedG1 = New System.Windows.Forms.Label()
        Me.txtGarnOther1 = New System.Windows.Forms.TextBox()
        Me.lblUserDefinedG4 = New System.Windows.Forms.Label()
        Me.txtGarnOther4 = New System.Windows.Forms.TextBox()
        Me.lblUserDefinedG3 = New System.Windows.Forms.Label()
        Me.txtGarnOther3 = New System.Windows.Forms.TextBox()
        Me.lblUserDefinedG8 = New System.Windows.Forms.Label()
        Me.txtGarnOther8 = New System.Windows.Forms.TextBox()
        Me.lblUserDefinedG7 = New System.Windows.Forms.Label()
        Me.txtGarnOther7 = New System.Windows.Forms.TextBox()
        Me.lblUserDefinedG6 = New System.Windows.Forms.Label()
        Me.txtGarnOther6 = New System.Windows.Forms.TextBox()
        Me.lblUserDefinedG5 = New System.Windows.Forms.Label()
        Me.txtGarnOther5 = New System.Windows.Forms.TextBox()
        Me.cmdNext = New System.Windows.Forms.Button()
        Me.cmdPrevious = New System.Windows.Forms.Button()
        Me.lblDebtorCount = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtCourtAddress = New System.Windows.Forms.TextBox()
        Me.txtBankPhone = New System.Windows.Forms.Label()
        Me.txtBankPhone11 = New System.Windows.Forms.TextBox()
        Me.Label256 = New System.Windows.Forms.Label()
        Me.txtBankPhone12 = New System.Windows.Forms.TextBox()
        Me.DateTimePicker4 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker10 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker9 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker8 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker7 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker6 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker5 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker3 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.cmdRequestClose = New System.Windows.Forms.Button()
        Me.Label261 = New System.Windows.Forms.Label()
        Me.cboLastResult1 = New System.Windows.Forms.ComboBox()
        Me.cboLastResult2 = New System.Windows.Forms.ComboBox()
        Me.Label605 = New System.Windows.Forms.Label()
        Me.DateTimePicker13 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker14 = New System.Windows.Forms.DateTimePicker()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label608 = New System.Windows.Forms.Label()
        Me.txtSettlement = New System.Windows.Forms.TextBox()
        Me.Label240 = New System.Windows.Forms.Label()
        Me.txtLetterSettle1 = New System.Windows.Forms.TextBox()
        Me.txtLetterSettlePer1 = New System.Windows.Forms.TextBox()
        Me.cmdNote2Debtor1 = New System.Windows.Forms.Button()
        Me.cmdNote2Debtor2 = New System.Windows.Forms.Button()
        Me.txtLetterSettle2 = New System.Windows.Forms.TextBox()
        Me.txtLetterSettlePer2 = New System.Windows.Forms.TextBox()
        Me.Label242 = New System.Windows.Forms.Label()
        Me.PanelLetter1 = New System.Windows.Forms.Panel()
        Me.lblClose1 = New System.Windows.Forms.Label()
        Me.lbl243 = New System.Windows.Forms.Label()
        Me.txtNotes1 = New System.Windows.Forms.TextBox()
        Me.PanelLetter2 = New System.Windows.Forms.Panel()
        Me.txtNotes2 = New System.Windows.Forms.TextBox()
        Me.lblClose2 = New System.Windows.Forms.Label()
        Me.lbl611 = New System.Windows.Forms.Label()
        Me.Pick3_1 = New System.Windows.Forms.DateTimePicker()
        Me.Pick4_1 = New System.Windows.Forms.DateTimePicker()
        Me.Pick5_1 = New System.Windows.Forms.DateTimePicker()
        Me.Pick6_1 = New System.Windows.Forms.DateTimePicker()
        Me.Pick7_1 = New System.Windows.Forms.DateTimePicker()
        Me.Pick8_1 = New System.Windows.Forms.DateTimePicker()
        Me.Pick9_1 = New System.Windows.Forms.DateTimePicker()
        Me.Pick10_1 = New System.Windows.Forms.DateTimePicker()
        Me.Pick11_1 = New System.Windows.Forms.DateTimePicker()
        Me.Pick12_1 = New System.Windows.Forms.DateTimePicker()
        Me.Pick13_1 = New System.Windows.Forms.DateTimePicker()
        Me.Pick14_1 = New System.Windows.Forms.DateTimePicker()
        Me.Pick15_1 = New System.Windows.Forms.DateTimePicker()
        Me.Pick2_1 = New System.Windows.Forms.DateTimePicker()
        Me.Pick1_1 = New System.Windows.Forms.DateTimePicker()
        Me.Pick1_2 = New System.Windows.Forms.DateTimePicker()
        Me.Pick2_2 = New System.Windows.Forms.DateTimePicker()
        Me.Pick3_2 = New System.Windows.Forms.DateTimePicker()
        Me.Pick4_2 = New System.Windows.Forms.DateTimePicker()
        Me.Pick5_2 = New System.Windows.Forms.DateTimePicker()
        Me.Pick6_2 = New System.Windows.Forms.DateTimePicker()
        Me.Pick7_2 = New System.Windows.Forms.DateTimePicker()
        Me.Pick8_2 = New System.Windows.Forms.DateTimePicker()
        Me.Pick10_2 = New System.Windows.Forms.DateTimePicker()
        Me.Pick12_2 = New System.Windows.Forms.DateTimePicker()
        Me.Pick9_2 = New System.Windows.Forms.DateTimePicker()
        Me.Pick11_2 = New System.Windows.Forms.DateTimePicker()
        Me.Pick14_2 = New System.Windows.Forms.DateTimePicker()
        Me.Pick13_2 = New System.Windows.Forms.DateTimePicker()
        Me.Pick15_2 = New System.Windows.Forms.DateTimePicker()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.rdoSettleDollar2 = New System.Windows.Forms.RadioButton()
        Me.rdoSettlePer2 = New System.Windows.Forms.RadioButton()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label612 = New System.Windows.Forms.Label()
        Me.rdoSettleDollar1 = New System.Windows.Forms.RadioButton()
        Me.rdoSettlePer1 = New System.Windows.Forms.RadioButton()
        Me.cmdScore1 = New System.Windows.Forms.Button()
        Me.txtPTPAmount10 = New System.Windows.Forms.TextBox()
        Me.txtPTPAmount9 = New System.Windows.Forms.TextBox()
        Me.txtPTPAmount8 = New System.Windows.Forms.TextBox()
        Me.txtPTPAmount7 = New System.Windows.Forms.TextBox()
        Me.txtPTPAmount6 = New System.Windows.Forms.TextBox()
        Me.txtPTPAmount5 = New System.Windows.Forms.TextBox()
        Me.txtPTPAmount4 = New System.Windows.Forms.TextBox()
        Me.txtPTPAmount3 = New System.Windows.Forms.TextBox()
        Me.txtPTPAmount2 = New System.Windows.Forms.TextBox()
        Me.lbl241 = New System.Windows.Forms.Label()
        Me.txtPTPAmount1 = New System.Windows.Forms.TextBox()
        Me.cmdScore2 = New System.Windows.Forms.Button()
        Me.PickerLetters1_1 = New System.Windows.Forms.DateTimePicker()
        Me.PickerLetters2_1 = New System.Windows.Forms.DateTimePicker()
        Me.PickerLetters1_2 = New System.Windows.Forms.DateTimePicker()
        Me.PickerLetters2_2 = New System.Windows.Forms.DateTimePicker()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.LblPanelLabel = New System.Windows.Forms.Label()
        Me.ProgressBar3 = New System.Windows.Forms.ProgressBar()
        Me.PickerDebtorAddress1 = New System.Windows.Forms.DateTimePicker()
        Me.PickerDebtorAddress2 = New System.Windows.Forms.DateTimePicker()
        Me.lblAccountNumber1 = New System.Windows.Forms.Label()
        Me.PickerPhone21 = New System.Windows.Forms.DateTimePicker()
        Me.PickerPhone11 = New System.Windows.Forms.DateTimePicker()
        Me.PickerPhone22 = New System.Windows.Forms.DateTimePicker()
        Me.PickerPhone12 = New System.Windows.Forms.DateTimePicker()
        Me.Label606 = New System.Windows.Forms.Label()
        Me.Label614 = New System.Windows.Forms.Label()
        Me.Label613 = New System.Windows.Forms.Label()
        Me.Label607 = New System.Windows.Forms.Label()
        Me.Label617 = New System.Windows.Forms.Label()
        Me.Label616 = New System.Windows.Forms.Label()
        Me.Label615 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label618 = New System.Windows.Forms.Label()
        Me.cboGarnishees = New System.Windows.Forms.ComboBox()
        Me.cmdNewGarnishees = New System.Windows.Forms.Button()
        Me.txtGarnishee = New System.Windows.Forms.TextBox()
        Me.txtGarnisheeID = New System.Windows.Forms.TextBox()
        Me.cmdDeleteAccount = New System.Windows.Forms.Button()
        Me.cboJudgeType = New System.Windows.Forms.ComboBox()
        Me.Label619 = New System.Windows.Forms.Label()
        Me.lbl620 = New System.Windows.Forms.Label()
        Me.chkPayroll011 = New System.Windows.Forms.CheckBox()
        Me.chkPayroll021 = New System.Windows.Forms.CheckBox()
        Me.chkPayroll031 = New System.Windows.Forms.CheckBox()
        Me.chkPayroll041 = New System.Windows.Forms.CheckBox()
        Me.chkPayroll051 = New System.Windows.Forms.CheckBox()
        Me.chkPayroll061 = New System.Windows.Forms.CheckBox()
        Me.chkPayroll081 = New System.Windows.Forms.CheckBox()
        Me.chkPayroll091 = New System.Windows.Forms.CheckBox()
        Me.chkPayroll101 = New System.Windows.Forms.CheckBox()
        Me.chkPayroll111 = New System.Windows.Forms.CheckBox()
        Me.chkPayroll121 = New System.Windows.Forms.CheckBox()
        Me.Label621 = New System.Windows.Forms.Label()
        Me.chkPayroll071 = New System.Windows.Forms.CheckBox()
        Me.Label622 = New System.Windows.Forms.Label()
        Me.chkPayroll082 = New System.Windows.Forms.CheckBox()
        Me.chkPayroll092 = New System.Windows.Forms.CheckBox()
        Me.chkPayroll102 = New System.Windows.Forms.CheckBox()
        Me.chkPayroll112 = New System.Windows.Forms.CheckBox()
        Me.chkPayroll122 = New System.Windows.Forms.CheckBox()
        Me.Label624 = New System.Windows.Forms.Label()
        Me.chkPayroll072 = New System.Windows.Forms.CheckBox()
        Me.chkPayroll022 = New System.Windows.Forms.CheckBox()
        Me.chkPayroll032 = New System.Windows.Forms.CheckBox()
        Me.chkPayroll042 = New System.Windows.Forms.CheckBox()
        Me.chkPayroll052 = New System.Windows.Forms.CheckBox()
        Me.chkPayroll062 = New System.Windows.Forms.CheckBox()
        Me.lbl623 = New System.Windows.Forms.Label()
        Me.chkPayroll012 = New System.Windows.Forms.CheckBox()
        Me.txtPayrollPrint121 = New System.Windows.Forms.TextBox()
        Me.txtPayrollDue061 = New System.Windows.Forms.TextBox()
        Me.txtPayrollPrint061 = New System.Windows.Forms.TextBox()
        Me.txtPayrollDue051 = New System.Windows.Forms.TextBox()
        Me.txtPayrollPrint051 = New System.Windows.Forms.TextBox()
        Me.txtPayrollDue041 = New System.Windows.Forms.TextBox()
        Me.txtPayrollPrint041 = New System.Windows.Forms.TextBox()
        Me.txtPayrollPrint031 = New System.Windows.Forms.TextBox()
        Me.txtPayrollDue101 = New System.Windows.Forms.TextBox()
        Me.txtPayrollPrint091 = New System.Windows.Forms.TextBox()
        Me.txtPayrollPrint101 = New System.Windows.Forms.TextBox()
        Me.txtPayrollDue031 = New System.Windows.Forms.TextBox()
        Me.txtPayrollDue021 = New System.Windows.Forms.TextBox()
        Me.txtPayrollPrint021 = New System.Windows.Forms.TextBox()
        Me.txtPayrollDue011 = New System.Windows.Forms.TextBox()
        Me.txtPayrollPrint011 = New System.Windows.Forms.TextBox()
        Me.txtPayrollDue121 = New System.Windows.Forms.TextBox()
        Me.txtPayrollDue111 = New System.Windows.Forms.TextBox()
        Me.txtPayrollDue071 = New System.Windows.Forms.TextBox()
        Me.txtPayrollPrint071 = New System.Windows.Forms.TextBox()
        Me.txtPayrollDue081 = New System.Windows.Forms.TextBox()
        Me.txtPayrollPrint081 = New System.Windows.Forms.TextBox()
        Me.txtPayrollDue091 = New System.Windows.Forms.TextBox()
        Me.txtPayrollPrint111 = New System.Windows.Forms.TextBox()
        Me.txtPayrollPrint092 = New System.Windows.Forms.TextBox()
        Me.txtPayrollDue092 = New System.Windows.Forms.TextBox()
        Me.txtPayrollPrint082 = New System.Windows.Forms.TextBox()
        Me.txtPayrollDue082 = New System.Windows.Forms.TextBox()
        Me.txtPayrollPrint072 = New System.Windows.Forms.TextBox()
        Me.txtPayrollDue072 = New System.Windows.Forms.TextBox()
        Me.txtPayrollPrint032 = New System.Windows.Forms.TextBox()
        Me.txtPayrollDue032 = New System.Windows.Forms.TextBox()
        Me.txtPayrollPrint022 = New System.Windows.Forms.TextBox()
        Me.txtPayrollDue022 = New System.Windows.Forms.TextBox()
        Me.txtPayrollDue012 = New System.Windows.Forms.TextBox()
        Me.txtPayrollPrint012 = New System.Windows.Forms.TextBox()
        Me.txtPayrollPrint062 = New System.Windows.Forms.TextBox()
        Me.txtPayrollDue062 = New System.Windows.Forms.TextBox()
        Me.txtPayrollPrint052 = New System.Windows.Forms.TextBox()
        Me.txtPayrollDue052 = New System.Windows.Forms.TextBox()
        Me.txtPayrollPrint042 = New System.Windows.Forms.TextBox()
        Me.txtPayrollDue042 = New System.Windows.Forms.TextBox()
        Me.txtPayrollPrint122 = New System.Windows.Forms.TextBox()
        Me.txtPayrollDue122 = New System.Windows.Forms.TextBox()
        Me.txtPayrollPrint112 = New System.Windows.Forms.TextBox()
        Me.txtPayrollDue112 = New System.Windows.Forms.TextBox()
        Me.txtPayrollPrint102 = New System.Windows.Forms.TextBox()
        Me.txtPayrollDue102 = New System.Windows.Forms.TextBox()
        Me.txtLastDueDate1 = New System.Windows.Forms.TextBox()
        Me.lbl625 = New System.Windows.Forms.Label()
        Me.txtLastDueDate2 = New System.Windows.Forms.TextBox()
        Me.lbl626 = New System.Windows.Forms.Label()
        Me.TabUserDefined = New System.Windows.Forms.TabPage()
        Me.lbl627 = New System.Windows.Forms.Label()
        Me.txtUserDefined2 = New System.Windows.Forms.TextBox()
        Me.txtUserDefined3 = New System.Windows.Forms.TextBox()
        Me.txtUserDefined4 = New System.Windows.Forms.TextBox()
        Me.txtUserDefined5 = New System.Windows.Forms.TextBox()
        Me.txtUserDefined9 = New System.Windows.Forms.TextBox()
        Me.txtUserDefined10 = New System.Windows.Forms.TextBox()
        Me.txtUserDefined11 = New System.Windows.Forms.TextBox()
        Me.txtUserDefined12 = New System.Windows.Forms.TextBox()
        Me.txtUserDefined13 = New System.Windows.Forms.TextBox()
        Me.txtUserDefined6 = New System.Windows.Forms.TextBox()
        Me.txtUserDefined14 = New System.Windows.Forms.TextBox()
        Me.txtUserDefined1 = New System.Windows.Forms.TextBox()
        Me.txtUserDefined7 = New System.Windows.Forms.TextBox()
        Me.txtUserDefined8 = New System.Windows.Forms.TextBox()
        Me.txtUserDefined15 = New System.Windows.Forms.TextBox()
        Me.txtUserDefined16 = New System.Windows.Forms.TextBox()
        Me.lblUserDefined1 = New System.Windows.Forms.Label()
        Me.lblUserDefined2 = New System.Windows.Forms.Label()
        Me.lblUserDefined3 = New System.Windows.Forms.Label()
        Me.lblUserDefined4 = New System.Windows.Forms.Label()
        Me.lblUserDefined5 = New System.Windows.Forms.Label()
        Me.lblUserDefined6 = New System.Windows.Forms.Label()
        Me.lblUserDefined7 = New System.Windows.Forms.Label()
        Me.lblUserDefined8 = New System.Windows.Forms.Label()
        Me.lblUserDefined9 = New System.Windows.Forms.Label()
        Me.lblUserDefined10 = New System.Windows.Forms.Label()
        Me.lblUserDefined16 = New System.Windows.Forms.Label()
        Me.lblUserDefined11 = New System.Windows.Forms.Label()
        Me.lblUserDefined15 = New System.Windows.Forms.Label()
        Me.lblUserDefined13 = New System.Windows.Forms.Label()
        Me.lblUserDefined14 = New System.Windows.Forms.Label()
        Me.lblUserDefined12 = New System.Windows.Forms.Label()
        Me.lbl628 = New System.Windows.Forms.Label()
        Me.lblUserDefined30 = New System.Windows.Forms.Label()
        Me.txtUserDefined30 = New System.Windows.Forms.TextBox()
        Me.lblUserDefined17 = New System.Windows.Forms.Label()
        Me.lblUserDefined18 = New System.Windows.Forms.Label()
        Me.lblUserDefined19 = New System.Windows.Forms.Label()
        Me.lblUserDefined20 = New System.Windows.Forms.Label()
        Me.lblUserDefined21 = New System.Windows.Forms.Label()
        Me.lblUserDefined22 = New System.Windows.Forms.Label()
        Me.lblUserDefined23 = New System.Windows.Forms.Label()
        Me.lblUserDefined24 = New System.Windows.Forms.Label()
        Me.lblUserDefined25 = New System.Windows.Forms.Label()
        Me.lblUserDefined29 = New System.Windows.Forms.Label()
        Me.lblUserDefined27 = New System.Windows.Forms.Label()
        Me.lblUserDefined28 = New System.Windows.Forms.Label()
        Me.lblUserDefined26 = New System.Windows.Forms.Label()
        Me.txtUserDefined21 = New System.Windows.Forms.TextBox()
        Me.txtUserDefined22 = New System.Windows.Forms.TextBox()
        Me.txtUserDefined29 = New System.Windows.Forms.TextBox()
        Me.txtUserDefined17 = New System.Windows.Forms.TextBox()
        Me.txtUserDefined18 = New System.Windows.Forms.TextBox()
        Me.txtUserDefined19 = New System.Windows.Forms.TextBox()
        Me.txtUserDefined23 = New System.Windows.Forms.TextBox()
        Me.txtUserDefined24 = New System.Windows.Forms.TextBox()
        Me.txtUserDefined25 = New System.Windows.Forms.TextBox()
        Me.txtUserDefined26 = New System.Windows.Forms.TextBox()
        Me.txtUserDefined27 = New System.Windows.Forms.TextBox()
        Me.txtUserDefined20 = New System.Windows.Forms.TextBox()
        Me.txtUserDefined28 = New System.Windows.Forms.TextBox()
        Me.Label629 = New System.Windows.Forms.Label()
        Me.Label630 = New System.Windows.Forms.Label()
        Me.Label633 = New System.Windows.Forms.Label()
        Me.Label632 = New System.Windows.Forms.Label()
        Me.Label631 = New System.Windows.Forms.Label()
        Me.cboDef1Address = New System.Windows.Forms.ComboBox()
        Me.cboDef3Address = New System.Windows.Forms.ComboBox()
        Me.cboDef2Address = New System.Windows.Forms.ComboBox()
        Me.cboPlain2Address = New System.Windows.Forms.ComboBox()
        Me.cboPlain1Address = New System.Windows.Forms.ComboBox()
        Me.cboPlain3Address = New System.Windows.Forms.ComboBox()
        Me.cboPNameLine2 = New System.Windows.Forms.ComboBox()
        Me.cboPNameLine1 = New System.Windows.Forms.ComboBox()
        Me.cboDNameLine3 = New System.Windows.Forms.ComboBox()
        Me.cboDNameLine2 = New System.Windows.Forms.ComboBox()
        Me.cboDNameLine1 = New System.Windows.Forms.ComboBox()
        Me.cboPNameLine3 = New System.Windows.Forms.ComboBox()
        Me.cboDebtorName1 = New System.Windows.Forms.ComboBox()
        Me.cboDebtorName4 = New System.Windows.Forms.ComboBox()
        Me.cboDebtorName3 = New System.Windows.Forms.ComboBox()
        Me.cboDebtorName2 = New System.Windows.Forms.ComboBox()
        Me.lblOnlineDocName1 = New System.Windows.Forms.Label()
        Me.cboEmployer1 = New System.Windows.Forms.ComboBox()
        Me.cboBank21 = New System.Windows.Forms.ComboBox()
        Me.cboBank11 = New System.Windows.Forms.ComboBox()
        Me.cboEmployer2 = New System.Windows.Forms.ComboBox()
        Me.cboBank22 = New System.Windows.Forms.ComboBox()
        Me.cboBank12 = New System.Windows.Forms.ComboBox()
        Me.Label564 = New System.Windows.Forms.Label()
        Me.Label576 = New System.Windows.Forms.Label()
        Me.txtBANKDATE21 = New System.Windows.Forms.TextBox()
        Me.txtACCOUNT21 = New System.Windows.Forms.TextBox()
        Me.txtROUTINGNUMBER21 = New System.Windows.Forms.TextBox()
        Me.txtBADDRESS21 = New System.Windows.Forms.TextBox()
        Me.txtBANKNAME21 = New System.Windows.Forms.TextBox()
        Me.txtBankPhone21 = New System.Windows.Forms.TextBox()
        Me.Label577 = New System.Windows.Forms.Label()
        Me.txtBANKDATE22 = New System.Windows.Forms.TextBox()
        Me.Label610 = New System.Windows.Forms.Label()
        Me.txtBankPhone22 = New System.Windows.Forms.TextBox()
        Me.txtACCOUNT22 = New System.Windows.Forms.TextBox()
        Me.txtROUTINGNUMBER22 = New System.Windows.Forms.TextBox()
        Me.txtBADDRESS22 = New System.Windows.Forms.TextBox()
        Me.txtBANKNAME22 = New System.Windows.Forms.TextBox()
        Me.cmdNewEmployOrBank1 = New System.Windows.Forms.Button()
        Me.cmdNewEmployOrBank2 = New System.Windows.Forms.Button()
        Me.txtEmployID1 = New System.Windows.Forms.TextBox()
        Me.txtEmployID2 = New System.Windows.Forms.TextBox()
        Me.txtBankID22 = New System.Windows.Forms.TextBox()
        Me.txtBankID12 = New System.Windows.Forms.TextBox()
        Me.txtBankID21 = New System.Windows.Forms.TextBox()
        Me.txtBankID11 = New System.Windows.Forms.TextBox()
        Me.cmdCourtsSheriffs = New System.Windows.Forms.Button()
        Me.cmdOtherAddresses = New System.Windows.Forms.Button()
        Me.chkUpLowD1 = New System.Windows.Forms.CheckBox()
        Me.chkUpLowD2 = New System.Windows.Forms.CheckBox()
        Me.chkUpLowC1 = New System.Windows.Forms.CheckBox()
        Me.PickerLettersS = New System.Windows.Forms.DateTimePicker()
        Me.Label249 = New System.Windows.Forms.Label()
        Me.Label250 = New System.Windows.Forms.Label()
        Me.Label594 = New System.Windows.Forms.Label()
        Me.Label592 = New System.Windows.Forms.Label()
        Me.Label590 = New System.Windows.Forms.Label()
        Me.Label596 = New System.Windows.Forms.Label()
        Me.lblAdmin = New System.Windows.Forms.Label()
        Me.lblAdmin1 = New System.Windows.Forms.Label()
        Me.lblAdmin2 = New System.Windows.Forms.Label()
        Me.Label638 = New System.Windows.Forms.Label()
        Me.CboAccountStatus = New System.Windows.Forms.ComboBox()
        Me.cmdSpellCheck1 = New System.Windows.Forms.Button()
        Me.cmdSpellCheck2 = New System.Windows.Forms.Button()
        Me.cmdSpellCheck = New System.Windows.Forms.Button()
        Me.txtNewNotes = New System.Windows.Forms.RichTextBox()
        Me.cmdSpellCheck3 = New System.Windows.Forms.Button()
        Me.txtClientNotes = New System.Windows.Forms.RichTextBox()
        Me.txtNewNotes1 = New System.Windows.Forms.RichTextBox()
        Me.txtNewNotes2 = New System.Windows.Forms.RichTextBox()
        Me.txtDebtorRemarks2 = New System.Windows.Forms.RichTextBox()
        Me.txtDebtorRemarks1 = New System.Windows.Forms.RichTextBox()
        Me.txtMemo = New System.Windows.Forms.RichTextBox()
        Me.Panel99 = New System.Windows.Forms.Panel()
        Me.Label639 = New System.Windows.Forms.Label()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Label640 = New System.Windows.Forms.Label()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.Label642 = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label641 = New System.Windows.Forms.Label()
        Me.Label643 = New System.Windows.Forms.Label()
        Me.Label644 = New System.Windows.Forms.Label()
        Me.Label645 = New System.Windows.Forms.Label()
        Me.Label646 = New System.Windows.Forms.Label()
        Me.Label647 = New System.Windows.Forms.Label()
        Me.Label648 = New System.Windows.Forms.Label()
        Me.Label649 = New System.Windows.Forms.Label()
        Me.Label650 = New System.Windows.Forms.Label()
        Me.Label651 = New System.Windows.Forms.Label()
        Me.Label652 = New System.Windows.Forms.Label()
        Me.Label653 = New System.Windows.Forms.Label()
        Me.Label654 = New System.Windows.Forms.Label()
        Me.Label655 = New System.Windows.Forms.Label()
        Me.Label656 = New System.Windows.Forms.Label()
        Me.Label657 = New System.Windows.Forms.Label()
        Me.Label658 = New System.Windows.Forms.Label()
        Me.Label659 = New System.Windows.Forms.Label()
        Me.Label660 = New System.Windows.Forms.Label()
        Me.Label661 = New System.Windows.Forms.Label()
        Me.Label662 = New System.Windows.Forms.Label()
        Me.Label663 = New System.Windows.Forms.Label()
        Me.Label664 = New System.Windows.Forms.Label()
        Me.Label665 = New System.Windows.Forms.Label()
        Me.Label666 = New System.Windows.Forms.Label()
        Me.Label667 = New System.Windows.Forms.Label()
        Me.Label668 = New System.Windows.Forms.Label()
        Me.Label669 = New System.Windows.Forms.Label()
        Me.Label670 = New System.Windows.Forms.Label()
        Me.Label671 = New System.Windows.Forms.Label()
        Me.Label672 = New System.Windows.Forms.Label()
        Me.Label673 = New System.Windows.Forms.Label()
        Me.Label674 = New System.Windows.Forms.Label()
        Me.Label675 = New System.Windows.Forms.Label()
        Me.Label676 = New System.Windows.Forms.Label()
        Me.Label678 = New System.Windows.Forms.Label()
        Me.lblInterestPaid2Date = New System.Windows.Forms.Label()
        Me.Label686 = New System.Windows.Forms.Label()
        Me.lblAdjCostsFeesExpenses = New System.Windows.Forms.Label()
        Me.Label688 = New System.Windows.Forms.Label()
        Me.lblCostsFeesExpenses = New System.Windows.Forms.Label()
        Me.Label682 = New System.Windows.Forms.Label()
        Me.lblAdjOwedCostsFeesExpenses = New System.Windows.Forms.Label()
        Me.Label684 = New System.Windows.Forms.Label()
        Me.lblOwedCostsFeesExpenses = New System.Windows.Forms.Label()
        Me.Label683 = New System.Windows.Forms.Label()
        Me.lblAdjCostsExpenses = New System.Windows.Forms.Label()
        Me.Label687 = New System.Windows.Forms.Label()
        Me.lblCostsExpenses = New System.Windows.Forms.Label()
        Me.Label685 = New System.Windows.Forms.Label()
        Me.lblAdjOwedCostsExpenses = New System.Windows.Forms.Label()
        Me.Label690 = New System.Windows.Forms.Label()
        Me.lblOwedCostsExpenses = New System.Windows.Forms.Label()
        Me.Label689 = New System.Windows.Forms.Label()
        Me.lblAdjPaidCostsExpenses = New System.Windows.Forms.Label()
        Me.lblPaidCostsExpenses = New System.Windows.Forms.Label()
        Me.lblAdjPaidCostsFeesExpenses = New System.Windows.Forms.Label()
        Me.lblPaidCostsFeesExpenses = New System.Windows.Forms.Label()
        Me.cboCounty = New System.Windows.Forms.ComboBox()
        Me.cboCourt = New System.Windows.Forms.ComboBox()
        Me.cmdSubmit = New System.Windows.Forms.Button()
        Me.cmdSubmit1 = New System.Windows.Forms.Button()
        Me.cmdSubmit2 = New System.Windows.Forms.Button()
        Me.chkRestrict1 = New System.Windows.Forms.CheckBox()
        Me.pnlC1 = New System.Windows.Forms.Panel()
        Me.lblCreditor1 = New System.Windows.Forms.Label()
        Me.pnlD1 = New System.Windows.Forms.Panel()
        Me.lblDebtor1 = New System.Windows.Forms.Label()
        Me.PnlD2 = New System.Windows.Forms.Panel()
        Me.lblDebtor2 = New System.Windows.Forms.Label()
        Me.chkMarkedPrint = New System.Windows.Forms.CheckBox()
        Me.chkGarnishmentMarkedPrint = New System.Windows.Forms.CheckBox()
        Me.TabUserDefinedD1 = New System.Windows.Forms.TabPage()
        Me.TabUserDefinedD2 = New System.Windows.Forms.TabPage()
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
        Me.lblUserDefinedD27 = New System.Windows.Forms.Label()
        Me.lblUserDefinedD28 = New System.Windows.Forms.Label()
        Me.lblUserDefinedD29 = New System.Windows.Forms.Label()
        Me.lblUserDefinedD210 = New System.Windows.Forms.Label()
        Me.lblUserDefinedD26 = New System.Windows.Forms.Label()
        Me.txtUserDefinedD27 = New System.Windows.Forms.TextBox()
        Me.txtUserDefinedD28 = New System.Windows.Forms.TextBox()
        Me.txtUserDefinedD29 = New System.Windows.Forms.TextBox()
        Me.txtUserDefinedD210 = New System.Windows.Forms.TextBox()
        Me.txtUserDefinedD26 = New System.Windows.Forms.TextBox()
        Me.lblUserDefinedD22 = New System.Windows.Forms.Label()
        Me.lblUserDefinedD23 = New System.Windows.Forms.Label()
        Me.lblUserDefinedD24 = New System.Windows.Forms.Label()
        Me.lblUserDefinedD25 = New System.Windows.Forms.Label()
        Me.lblUserDefinedD21 = New System.Windows.Forms.Label()
        Me.txtUserDefinedD22 = New System.Windows.Forms.TextBox()
        Me.txtUserDefinedD23 = New System.Windows.Forms.TextBox()
        Me.txtUserDefinedD24 = New System.Windows.Forms.TextBox()
        Me.txtUserDefinedD25 = New System.Windows.Forms.TextBox()
        Me.txtUserDefinedD21 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.lbl72A = New System.Windows.Forms.Label()
        Me.TabImportantInfo = New System.Windows.Forms.TabPage()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.CmdAddGarnishment = New System.Windows.Forms.Button()
        Me.txtGarnishmentID = New System.Windows.Forms.TextBox()
        Me.chkActiveGarnishment = New System.Windows.Forms.CheckBox()
        Me.CmdDeleteGarn = New System.Windows.Forms.Button()
        Me.lstGarnishmentList = New System.Windows.Forms.ListBox()
        Me.PickerImportant5 = New System.Windows.Forms.DateTimePicker()
        Me.PickerImportant2 = New System.Windows.Forms.DateTimePicker()
        Me.PickerImportant3 = New System.Windows.Forms.DateTimePicker()
        Me.PickerImportant4 = New System.Windows.Forms.DateTimePicker()
        Me.PickerImportant6 = New System.Windows.Forms.DateTimePicker()
        Me.PickerImportant7 = New System.Windows.Forms.DateTimePicker()
        Me.PickerImportant1 = New System.Windows.Forms.DateTimePicker()
        Me.txtAttorneyFees = New System.Windows.Forms.TextBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.txtCreditorFees = New System.Windows.Forms.TextBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.txtPreJudgmentInterest = New System.Windows.Forms.TextBox()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.txtDebtorAddress1 = New System.Windows.Forms.TextBox()
        Me.txtDebtorAddress3 = New System.Windows.Forms.TextBox()
        Me.txtDebtorAddress2 = New System.Windows.Forms.TextBox()
        Me.txtDebtorAddress4 = New System.Windows.Forms.TextBox()
        Me.chkSaveOnNext = New System.Windows.Forms.CheckBox()
        Me.cboReviewAssigned1 = New System.Windows.Forms.ComboBox()
        Me.cboReviewAssigned3 = New System.Windows.Forms.ComboBox()
        Me.cboReviewAssigned2 = New System.Windows.Forms.ComboBox()
        Me.cboReviewAssigned4 = New System.Windows.Forms.ComboBox()
        Me.cboReviewAssigned5 = New System.Windows.Forms.ComboBox()
        Me.cboReviewAssigned9 = New System.Windows.Forms.ComboBox()
        Me.cboReviewAssigned8 = New System.Windows.Forms.ComboBox()
        Me.cboReviewAssigned7 = New System.Windows.Forms.ComboBox()
        Me.cboReviewAssigned6 = New System.Windows.Forms.ComboBox()
        Me.cboReviewAssigned10 = New System.Windows.Forms.ComboBox()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.txtNonExpenseDate14 = New System.Windows.Forms.TextBox()
        Me.txtNonExpenseMemo14 = New System.Windows.Forms.TextBox()
        Me.txtNonExpenseAmount14 = New System.Windows.Forms.TextBox()
        Me.txtNonExpenseDate13 = New System.Windows.Forms.TextBox()
        Me.txtNonExpenseMemo13 = New System.Windows.Forms.TextBox()
        Me.txtNonExpenseAmount13 = New System.Windows.Forms.TextBox()
        Me.txtNonExpenseDate12 = New System.Windows.Forms.TextBox()
        Me.txtNonExpenseMemo12 = New System.Windows.Forms.TextBox()
        Me.txtNonExpenseAmount12 = New System.Windows.Forms.TextBox()
        Me.txtNonExpenseDate11 = New System.Windows.Forms.TextBox()
        Me.txtNonExpenseMemo11 = New System.Windows.Forms.TextBox()
        Me.txtNonExpenseAmount11 = New System.Windows.Forms.TextBox()
        Me.txtNonExpenseDate10 = New System.Windows.Forms.TextBox()
        Me.txtNonExpenseMemo10 = New System.Windows.Forms.TextBox()
        Me.txtNonExpenseAmount10 = New System.Windows.Forms.TextBox()
        Me.txtNonExpenseDate9 = New System.Windows.Forms.TextBox()
        Me.txtNonExpenseMemo9 = New System.Windows.Forms.TextBox()
        Me.txtNonExpenseAmount9 = New System.Windows.Forms.TextBox()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.txtNonExpenseMemo1 = New System.Windows.Forms.TextBox()
        Me.txtNonExpenseMemo2 = New System.Windows.Forms.TextBox()
        Me.lblTotalNonExpenses = New System.Windows.Forms.Label()
        Me.txtNonExpenseMemo3 = New System.Windows.Forms.TextBox()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.txtNonExpenseMemo4 = New System.Windows.Forms.TextBox()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.txtNonExpenseMemo5 = New System.Windows.Forms.TextBox()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.txtNonExpenseMemo6 = New System.Windows.Forms.TextBox()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.txtNonExpenseMemo7 = New System.Windows.Forms.TextBox()
        Me.txtNonExpenseDate8 = New System.Windows.Forms.TextBox()
        Me.txtNonExpenseMemo8 = New System.Windows.Forms.TextBox()
        Me.txtNonExpenseDate7 = New System.Windows.Forms.TextBox()
        Me.txtNonExpenseAmount1 = New System.Windows.Forms.TextBox()
        Me.txtNonExpenseDate6 = New System.Windows.Forms.TextBox()
        Me.txtNonExpenseAmount2 = New System.Windows.Forms.TextBox()
        Me.txtNonExpenseDate5 = New System.Windows.Forms.TextBox()
        Me.txtNonExpenseAmount3 = New System.Windows.Forms.TextBox()
        Me.txtNonExpenseDate4 = New System.Windows.Forms.TextBox()
        Me.txtNonExpenseAmount4 = New System.Windows.Forms.TextBox()
        Me.txtNonExpenseDate3 = New System.Windows.Forms.TextBox()
        Me.txtNonExpenseAmount5 = New System.Windows.Forms.TextBox()
        Me.txtNonExpenseDate2 = New System.Windows.Forms.TextBox()
        Me.txtNonExpenseAmount6 = New System.Windows.Forms.TextBox()
        Me.txtNonExpenseDate1 = New System.Windows.Forms.TextBox()
        Me.txtNonExpenseAmount7 = New System.Windows.Forms.TextBox()
        Me.txtNonExpenseAmount8 = New System.Windows.Forms.TextBox()
        Me.rdoClosed = New System.Windows.Forms.RadioButton()
        Me.cmdSend1 = New System.Windows.Forms.Button()
        Me.cmdSend2 = New System.Windows.Forms.Button()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.lstGarnisheeIdNumbers = New System.Windows.Forms.ListBox()
        Me.txtDebtorID1 = New System.Windows.Forms.TextBox()
        Me.txtDebtorID4 = New System.Windows.Forms.TextBox()
        Me.txtDebtorID3 = New System.Windows.Forms.TextBox()
        Me.txtDebtorID2 = New System.Windows.Forms.TextBox()
        Me.PickExpenseDate1 = New System.Windows.Forms.DateTimePicker()
        Me.PickNonExpenseDate1 = New System.Windows.Forms.DateTimePicker()
        Me.PickNonExpenseDate2 = New System.Windows.Forms.DateTimePicker()
        Me.PickNonExpenseDate3 = New System.Windows.Forms.DateTimePicker()
        Me.PickNonExpenseDate4 = New System.Windows.Forms.DateTimePicker()
        Me.PickNonExpenseDate5 = New System.Windows.Forms.DateTimePicker()
        Me.PickNonExpenseDate6 = New System.Windows.Forms.DateTimePicker()
        Me.PickNonExpenseDate14 = New System.Windows.Forms.DateTimePicker()
        Me.PickNonExpenseDate13 = New System.Windows.Forms.DateTimePicker()
        Me.PickNonExpenseDate12 = New System.Windows.Forms.DateTimePicker()
        Me.PickNonExpenseDate11 = New System.Windows.Forms.DateTimePicker()
        Me.PickExpenseDate18 = New System.Windows.Forms.DateTimePicker()
        Me.PickExpenseDate17 = New System.Windows.Forms.DateTimePicker()
        Me.PickExpenseDate16 = New System.Windows.Forms.DateTimePicker()
        Me.PickExpenseDate15 = New System.Windows.Forms.DateTimePicker()
        Me.PickExpenseDate14 = New System.Windows.Forms.DateTimePicker()
        Me.PickNonExpenseDate10 = New System.Windows.Forms.DateTimePicker()
        Me.PickExpenseDate13 = New System.Windows.Forms.DateTimePicker()
        Me.PickNonExpenseDate9 = New System.Windows.Forms.DateTimePicker()
        Me.PickExpenseDate12 = New System.Windows.Forms.DateTimePicker()
        Me.PickExpenseDate11 = New System.Windows.Forms.DateTimePicker()
        Me.PickExpenseDate10 = New System.Windows.Forms.DateTimePicker()
        Me.PickNonExpenseDate8 = New System.Windows.Forms.DateTimePicker()
        Me.PickNonExpenseDate7 = New System.Windows.Forms.DateTimePicker()
        Me.PickExpenseDate9 = New System.Windows.Forms.DateTimePicker()
        Me.PickExpenseDate8 = New System.Windows.Forms.DateTimePicker()
        Me.PickExpenseDate7 = New System.Windows.Forms.DateTimePicker()
        Me.PickExpenseDate6 = New System.Windows.Forms.DateTimePicker()
        Me.PickExpenseDate5 = New System.Windows.Forms.DateTimePicker()
        Me.PickExpenseDate4 = New System.Windows.Forms.DateTimePicker()
        Me.PickExpenseDate3 = New System.Windows.Forms.DateTimePicker()
        Me.PickExpenseDate2 = New System.Windows.Forms.DateTimePicker()
        Me.PickEndDate = New System.Windows.Forms.DateTimePicker()
        Me.PickStartDate = New System.Windows.Forms.DateTimePicker()
        Me.chkDeleteSReview = New System.Windows.Forms.CheckBox()
        Me.chkDeleteD2Review = New System.Windows.Forms.CheckBox()
        Me.chkDeleteD1Review = New System.Windows.Forms.CheckBox()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.Label215 = New System.Windows.Forms.Label()
        Me.Label214 = New System.Windows.Forms.Label()
        Me.Label216 = New System.Windows.Forms.Label()
        Me.tabSearches = New System.Windows.Forms.TabPage()
        Me.TabSearches2 = New System.Windows.Forms.TabPage()
        Me.cboDebtPool = New System.Windows.Forms.ComboBox()
        Me.lstWhoAssigned = New System.Windows.Forms.ComboBox()
        Me.Label218 = New System.Windows.Forms.Label()
        Me.lblDebtPool = New System.Windows.Forms.Label()
        Me.Label272 = New System.Windows.Forms.Label()
        Me.Label273 = New System.Windows.Forms.Label()
        Me.Label371 = New System.Windows.Forms.Label()
        Me.Label274 = New System.Windows.Forms.Label()
        Me.Label374 = New System.Windows.Forms.Label()
        Me.Label373 = New System.Windows.Forms.Label()
        Me.Label383 = New System.Windows.Forms.Label()
        Me.Label382 = New System.Windows.Forms.Label()
        Me.Label395 = New System.Windows.Forms.Label()
        Me.Label386 = New System.Windows.Forms.Label()
        Me.Label384 = New System.Windows.Forms.Label()
        Me.Label396 = New System.Windows.Forms.Label()
        Me.Label398 = New System.Windows.Forms.Label()
        Me.TxtWorkDate = New System.Windows.Forms.TextBox()
        Me.Label399 = New System.Windows.Forms.Label()
        Me.Label400 = New System.Windows.Forms.Label()
        Me.Label401 = New System.Windows.Forms.Label()
        Me.Label402 = New System.Windows.Forms.Label()
        Me.Label403 = New System.Windows.Forms.Label()
        Me.Label406 = New System.Windows.Forms.Label()
        Me.Label405 = New System.Windows.Forms.Label()
        Me.txtCounty = New System.Windows.Forms.TextBox()
        Me.Label165 = New System.Windows.Forms.Label()
        Me.cmdPopRestore = New System.Windows.Forms.Button()
        Me.lstExpenses = New System.Windows.Forms.ListBox()
        Me.TabRestore = New System.Windows.Forms.TabPage()
        Me.lstDebtor2 = New System.Windows.Forms.ListBox()
        Me.lstDebtor1 = New System.Windows.Forms.ListBox()
        Me.lstPayment1 = New System.Windows.Forms.ListBox()
        Me.lstJudgment = New System.Windows.Forms.ListBox()
        Me.lstDefinedFields = New System.Windows.Forms.ListBox()
        Me.lstCreditor1 = New System.Windows.Forms.ListBox()
        Me.Label177 = New System.Windows.Forms.Label()
        Me.Label417 = New System.Windows.Forms.Label()
        Me.Label416 = New System.Windows.Forms.Label()
        Me.Label415 = New System.Windows.Forms.Label()
        Me.Label414 = New System.Windows.Forms.Label()
        Me.Label413 = New System.Windows.Forms.Label()
        Me.Label412 = New System.Windows.Forms.Label()
        Me.lblPopRestore = New System.Windows.Forms.Label()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.Label418 = New System.Windows.Forms.Label()
        Me.lblRestore = New System.Windows.Forms.Label()
        Me.Label424 = New System.Windows.Forms.Label()
        Me.Label422 = New System.Windows.Forms.Label()
        Me.Label421 = New System.Windows.Forms.Label()
        Me.lblLetterPath1 = New System.Windows.Forms.Label()
        Me.CboAccountStatus1 = New System.Windows.Forms.ComboBox()
        Me.Label420 = New System.Windows.Forms.Label()
        Me.Label427 = New System.Windows.Forms.Label()
        Me.TxtGarnisheeNotes = New System.Windows.Forms.RichTextBox()
        Me.PickerDefined1 = New System.Windows.Forms.DateTimePicker()
        Me.PickerDefined2 = New System.Windows.Forms.DateTimePicker()
        Me.PickerDefined3 = New System.Windows.Forms.DateTimePicker()
        Me.PickerDefined4 = New System.Windows.Forms.DateTimePicker()
        Me.PickerDefined5 = New System.Windows.Forms.DateTimePicker()
        Me.PickerDefined6 = New System.Windows.Forms.DateTimePicker()
        Me.PickerDefined7 = New System.Windows.Forms.DateTimePicker()
        Me.PickerDefined8 = New System.Windows.Forms.DateTimePicker()
        Me.PickerDefined9 = New System.Windows.Forms.DateTimePicker()
        Me.PickerDefined10 = New System.Windows.Forms.DateTimePicker()
        Me.PickerDefined11 = New System.Windows.Forms.DateTimePicker()
        Me.PickerDefined12 = New System.Windows.Forms.DateTimePicker()
        Me.PickerDefined13 = New System.Windows.Forms.DateTimePicker()
        Me.PickerDefined14 = New System.Windows.Forms.DateTimePicker()
        Me.PickerDefined15 = New System.Windows.Forms.DateTimePicker()
        Me.PickerDefined30 = New System.Windows.Forms.DateTimePicker()
        Me.PickerDefined29 = New System.Windows.Forms.DateTimePicker()
        Me.PickerDefined28 = New System.Windows.Forms.DateTimePicker()
        Me.PickerDefined27 = New System.Windows.Forms.DateTimePicker()
        Me.PickerDefined26 = New System.Windows.Forms.DateTimePicker()
        Me.PickerDefined25 = New System.Windows.Forms.DateTimePicker()
        Me.PickerDefined24 = New System.Windows.Forms.DateTimePicker()
        Me.PickerDefined23 = New System.Windows.Forms.DateTimePicker()
        Me.PickerDefined22 = New System.Windows.Forms.DateTimePicker()
        Me.PickerDefined21 = New System.Windows.Forms.DateTimePicker()
        Me.PickerDefined20 = New System.Windows.Forms.DateTimePicker()
        Me.PickerDefined19 = New System.Windows.Forms.DateTimePicker()
        Me.PickerDefined18 = New System.Windows.Forms.DateTimePicker()
        Me.PickerDefined17 = New System.Windows.Forms.DateTimePicker()
        Me.PickerDefined16 = New System.Windows.Forms.DateTimePicker()
        Me.chkSkipStatement1 = New System.Windows.Forms.CheckBox()
        Me.chkSkipStatement2 = New System.Windows.Forms.CheckBox()
        Me.Label571 = New System.Windows.Forms.Label()
        Me.txtLastContact = New System.Windows.Forms.TextBox()
        Me.PickContactDate = New System.Windows.Forms.DateTimePicker()
        Me.chkShowCause = New System.Windows.Forms.CheckBox()
        Me.Label637 = New System.Windows.Forms.Label()
        Me.Label419 = New System.Windows.Forms.Label()
        Me.lblActivePaymentNotice = New System.Windows.Forms.Label()
        Me.lblActiveGarnishmentNotice = New System.Windows.Forms.Label()
        Me.cmdCopy1 = New System.Windows.Forms.Button()
        Me.cmdCopy2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.lblAttachedDocumentsNotice = New System.Windows.Forms.Label()
        Me.txtAttorneyDate = New System.Windows.Forms.TextBox()
        Me.Label572 = New System.Windows.Forms.Label()
        Me.PickAttorneyDate = New System.Windows.Forms.DateTimePicker()
        Me.Label271 = New System.Windows.Forms.Label()
        Me.cboStandardReviews = New System.Windows.Forms.ComboBox()
        Me.chkGarnDoSearch = New System.Windows.Forms.CheckBox()
        Me.TabScheduledMailMerge = New System.Windows.Forms.TabPage()
        Me.lblMailMerge121 = New System.Windows.Forms.Label()
        Me.txtPrintDateMerge121 = New System.Windows.Forms.TextBox()
        Me.PickDateMerge121 = New System.Windows.Forms.DateTimePicker()
        Me.lblMailMerge161 = New System.Windows.Forms.Label()
        Me.txtPrintDateMerge161 = New System.Windows.Forms.TextBox()
        Me.PickDateMerge161 = New System.Windows.Forms.DateTimePicker()
        Me.lblMailMerge201 = New System.Windows.Forms.Label()
        Me.txtPrintDateMerge201 = New System.Windows.Forms.TextBox()
        Me.PickDateMerge201 = New System.Windows.Forms.DateTimePicker()
        Me.lblMailMerge191 = New System.Windows.Forms.Label()
        Me.txtPrintDateMerge191 = New System.Windows.Forms.TextBox()
        Me.PickDateMerge191 = New System.Windows.Forms.DateTimePicker()
        Me.lblMailMerge181 = New System.Windows.Forms.Label()
        Me.txtPrintDateMerge181 = New System.Windows.Forms.TextBox()
        Me.PickDateMerge181 = New System.Windows.Forms.DateTimePicker()
        Me.Label700 = New System.Windows.Forms.Label()
        Me.lblMailMerge171 = New System.Windows.Forms.Label()
        Me.txtPrintDateMerge171 = New System.Windows.Forms.TextBox()
        Me.PickDateMerge171 = New System.Windows.Forms.DateTimePicker()
        Me.lblMailMerge251 = New System.Windows.Forms.Label()
        Me.txtPrintDateMerge251 = New System.Windows.Forms.TextBox()
        Me.PickDateMerge251 = New System.Windows.Forms.DateTimePicker()
        Me.lblMailMerge241 = New System.Windows.Forms.Label()
        Me.txtPrintDateMerge241 = New System.Windows.Forms.TextBox()
        Me.PickDateMerge241 = New System.Windows.Forms.DateTimePicker()
        Me.lblMailMerge231 = New System.Windows.Forms.Label()
        Me.txtPrintDateMerge231 = New System.Windows.Forms.TextBox()
        Me.PickDateMerge231 = New System.Windows.Forms.DateTimePicker()
        Me.lblMailMerge221 = New System.Windows.Forms.Label()
        Me.txtPrintDateMerge221 = New System.Windows.Forms.TextBox()
        Me.PickDateMerge221 = New System.Windows.Forms.DateTimePicker()
        Me.lblMailMerge211 = New System.Windows.Forms.Label()
        Me.txtPrintDateMerge211 = New System.Windows.Forms.TextBox()
        Me.PickDateMerge211 = New System.Windows.Forms.DateTimePicker()
        Me.lblMailMerge011 = New System.Windows.Forms.Label()
        Me.txtPrintDateMerge011 = New System.Windows.Forms.TextBox()
        Me.PickDateMerge011 = New System.Windows.Forms.DateTimePicker()
        Me.lblMailMerge151 = New System.Windows.Forms.Label()
        Me.txtPrintDateMerge151 = New System.Windows.Forms.TextBox()
        Me.PickDateMerge151 = New System.Windows.Forms.DateTimePicker()
        Me.lblMailMerge141 = New System.Windows.Forms.Label()
        Me.txtPrintDateMerge141 = New System.Windows.Forms.TextBox()
        Me.PickDateMerge141 = New System.Windows.Forms.DateTimePicker()
        Me.lblMailMerge131 = New System.Windows.Forms.Label()
        Me.txtPrintDateMerge131 = New System.Windows.Forms.TextBox()
        Me.PickDateMerge131 = New System.Windows.Forms.DateTimePicker()
        Me.lblMailMerge111 = New System.Windows.Forms.Label()
        Me.txtPrintDateMerge111 = New System.Windows.Forms.TextBox()
        Me.PickDateMerge111 = New System.Windows.Forms.DateTimePicker()
        Me.lblMailMerge101 = New System.Windows.Forms.Label()
        Me.txtPrintDateMerge101 = New System.Windows.Forms.TextBox()
        Me.PickDateMerge101 = New System.Windows.Forms.DateTimePicker()
        Me.lblMailMerge091 = New System.Windows.Forms.Label()
        Me.txtPrintDateMerge091 = New System.Windows.Forms.TextBox()
        Me.PickDateMerge091 = New System.Windows.Forms.DateTimePicker()
        Me.lblMailMerge081 = New System.Windows.Forms.Label()
        Me.txtPrintDateMerge081 = New System.Windows.Forms.TextBox()
        Me.PickDateMerge081 = New System.Windows.Forms.DateTimePicker()
        Me.lblMailMerge071 = New System.Windows.Forms.Label()
        Me.txtPrintDateMerge071 = New System.Windows.Forms.TextBox()
        Me.PickDateMerge071 = New System.Windows.Forms.DateTimePicker()
        Me.lblMailMerge061 = New System.Windows.Forms.Label()
        Me.txtPrintDateMerge061 = New System.Windows.Forms.TextBox()
        Me.PickDateMerge061 = New System.Windows.Forms.DateTimePicker()
        Me.lblMailMerge051 = New System.Windows.Forms.Label()
        Me.txtPrintDateMerge051 = New System.Windows.Forms.TextBox()
        Me.PickDateMerge051 = New System.Windows.Forms.DateTimePicker()
        Me.lblMailMerge041 = New System.Windows.Forms.Label()
        Me.txtPrintDateMerge041 = New System.Windows.Forms.TextBox()
        Me.PickDateMerge041 = New System.Windows.Forms.DateTimePicker()
        Me.lblMailMerge031 = New System.Windows.Forms.Label()
        Me.txtPrintDateMerge031 = New System.Windows.Forms.TextBox()
        Me.PickDateMerge031 = New System.Windows.Forms.DateTimePicker()
        Me.Label586 = New System.Windows.Forms.Label()
        Me.Label599 = New System.Windows.Forms.Label()
        Me.lblMailMerge021 = New System.Windows.Forms.Label()
        Me.txtPrintDateMerge021 = New System.Windows.Forms.TextBox()
        Me.PickDateMerge021 = New System.Windows.Forms.DateTimePicker()
        Me.Label702 = New System.Windows.Forms.Label()
        Me.Label691 = New System.Windows.Forms.Label()
        Me.cboMergeGarnName251 = New System.Windows.Forms.ComboBox()
        Me.cboMergeGarnName241 = New System.Windows.Forms.ComboBox()
        Me.cboMergeGarnName231 = New System.Windows.Forms.ComboBox()
        Me.cboMergeGarnName221 = New System.Windows.Forms.ComboBox()
        Me.cboMergeGarnName211 = New System.Windows.Forms.ComboBox()
        Me.txtMergeGarnID251 = New System.Windows.Forms.TextBox()
        Me.txtMergeGarnID241 = New System.Windows.Forms.TextBox()
        Me.txtMergeGarnID231 = New System.Windows.Forms.TextBox()
        Me.txtMergeGarnID221 = New System.Windows.Forms.TextBox()
        Me.txtMergeGarnID211 = New System.Windows.Forms.TextBox()
        Me.TabScheduledMailMerge2 = New System.Windows.Forms.TabPage()
        Me.txtMergeGarnID252 = New System.Windows.Forms.TextBox()
        Me.txtMergeGarnID242 = New System.Windows.Forms.TextBox()
        Me.txtMergeGarnID232 = New System.Windows.Forms.TextBox()
        Me.txtMergeGarnID222 = New System.Windows.Forms.TextBox()
        Me.txtMergeGarnID212 = New System.Windows.Forms.TextBox()
        Me.Label574 = New System.Windows.Forms.Label()
        Me.cboMergeGarnName252 = New System.Windows.Forms.ComboBox()
        Me.cboMergeGarnName242 = New System.Windows.Forms.ComboBox()
        Me.cboMergeGarnName232 = New System.Windows.Forms.ComboBox()
        Me.cboMergeGarnName222 = New System.Windows.Forms.ComboBox()
        Me.cboMergeGarnName212 = New System.Windows.Forms.ComboBox()
        Me.Label600 = New System.Windows.Forms.Label()
        Me.lblMailMerge122 = New System.Windows.Forms.Label()
        Me.txtPrintDateMerge122 = New System.Windows.Forms.TextBox()
        Me.PickDateMerge122 = New System.Windows.Forms.DateTimePicker()
        Me.lblMailMerge162 = New System.Windows.Forms.Label()
        Me.txtPrintDateMerge162 = New System.Windows.Forms.TextBox()
        Me.PickDateMerge162 = New System.Windows.Forms.DateTimePicker()
        Me.lblMailMerge202 = New System.Windows.Forms.Label()
        Me.txtPrintDateMerge202 = New System.Windows.Forms.TextBox()
        Me.PickDateMerge202 = New System.Windows.Forms.DateTimePicker()
        Me.lblMailMerge192 = New System.Windows.Forms.Label()
        Me.txtPrintDateMerge192 = New System.Windows.Forms.TextBox()
        Me.PickDateMerge192 = New System.Windows.Forms.DateTimePicker()
        Me.lblMailMerge182 = New System.Windows.Forms.Label()
        Me.txtPrintDateMerge182 = New System.Windows.Forms.TextBox()
        Me.PickDateMerge182 = New System.Windows.Forms.DateTimePicker()
        Me.lblMailMerge172 = New System.Windows.Forms.Label()
        Me.txtPrintDateMerge172 = New System.Windows.Forms.TextBox()
        Me.PickDateMerge172 = New System.Windows.Forms.DateTimePicker()
        Me.lblMailMerge252 = New System.Windows.Forms.Label()
        Me.txtPrintDateMerge252 = New System.Windows.Forms.TextBox()
        Me.PickDateMerge252 = New System.Windows.Forms.DateTimePicker()
        Me.lblMailMerge242 = New System.Windows.Forms.Label()
        Me.txtPrintDateMerge242 = New System.Windows.Forms.TextBox()
        Me.PickDateMerge242 = New System.Windows.Forms.DateTimePicker()
        Me.lblMailMerge232 = New System.Windows.Forms.Label()
        Me.txtPrintDateMerge232 = New System.Windows.Forms.TextBox()
        Me.PickDateMerge232 = New System.Windows.Forms.DateTimePicker()
        Me.lblMailMerge222 = New System.Windows.Forms.Label()
        Me.txtPrintDateMerge222 = New System.Windows.Forms.TextBox()
        Me.PickDateMerge222 = New System.Windows.Forms.DateTimePicker()
        Me.lblMailMerge212 = New System.Windows.Forms.Label()
        Me.txtPrintDateMerge212 = New System.Windows.Forms.TextBox()
        Me.PickDateMerge212 = New System.Windows.Forms.DateTimePicker()
        Me.lblMailMerge012 = New System.Windows.Forms.Label()
        Me.txtPrintDateMerge012 = New System.Windows.Forms.TextBox()
        Me.PickDateMerge012 = New System.Windows.Forms.DateTimePicker()
        Me.lblMailMerge152 = New System.Windows.Forms.Label()
        Me.txtPrintDateMerge152 = New System.Windows.Forms.TextBox()
        Me.PickDateMerge152 = New System.Windows.Forms.DateTimePicker()
        Me.lblMailMerge142 = New System.Windows.Forms.Label()
        Me.txtPrintDateMerge142 = New System.Windows.Forms.TextBox()
        Me.PickDateMerge142 = New System.Windows.Forms.DateTimePicker()
        Me.lblMailMerge132 = New System.Windows.Forms.Label()
        Me.txtPrintDateMerge132 = New System.Windows.Forms.TextBox()
        Me.PickDateMerge132 = New System.Windows.Forms.DateTimePicker()
        Me.lblMailMerge112 = New System.Windows.Forms.Label()
        Me.txtPrintDateMerge112 = New System.Windows.Forms.TextBox()
        Me.PickDateMerge112 = New System.Windows.Forms.DateTimePicker()
        Me.lblMailMerge102 = New System.Windows.Forms.Label()
        Me.txtPrintDateMerge102 = New System.Windows.Forms.TextBox()
        Me.PickDateMerge102 = New System.Windows.Forms.DateTimePicker()
        Me.lblMailMerge092 = New System.Windows.Forms.Label()
        Me.txtPrintDateMerge092 = New System.Windows.Forms.TextBox()
        Me.PickDateMerge092 = New System.Windows.Forms.DateTimePicker()
        Me.lblMailMerge082 = New System.Windows.Forms.Label()
        Me.txtPrintDateMerge082 = New System.Windows.Forms.TextBox()
        Me.PickDateMerge082 = New System.Windows.Forms.DateTimePicker()
        Me.lblMailMerge072 = New System.Windows.Forms.Label()
        Me.txtPrintDateMerge072 = New System.Windows.Forms.TextBox()
        Me.PickDateMerge072 = New System.Windows.Forms.DateTimePicker()
        Me.lblMailMerge062 = New System.Windows.Forms.Label()
        Me.txtPrintDateMerge062 = New System.Windows.Forms.TextBox()
        Me.PickDateMerge062 = New System.Windows.Forms.DateTimePicker()
        Me.lblMailMerge052 = New System.Windows.Forms.Label()
        Me.txtPrintDateMerge052 = New System.Windows.Forms.TextBox()
        Me.PickDateMerge052 = New System.Windows.Forms.DateTimePicker()
        Me.lblMailMerge042 = New System.Windows.Forms.Label()
        Me.txtPrintDateMerge042 = New System.Windows.Forms.TextBox()
        Me.PickDateMerge042 = New System.Windows.Forms.DateTimePicker()
        Me.lblMailMerge032 = New System.Windows.Forms.Label()
        Me.txtPrintDateMerge032 = New System.Windows.Forms.TextBox()
        Me.PickDateMerge032 = New System.Windows.Forms.DateTimePicker()
        Me.Label706 = New System.Windows.Forms.Label()
        Me.Label707 = New System.Windows.Forms.Label()
        Me.lblMailMerge022 = New System.Windows.Forms.Label()
        Me.txtPrintDateMerge022 = New System.Windows.Forms.TextBox()
        Me.PickDateMerge022 = New System.Windows.Forms.DateTimePicker()
        Me.lstMergeGarnNameList = New System.Windows.Forms.ListBox()
        Me.lstMergeGarnIDList = New System.Windows.Forms.ListBox()
        Me.chkSaveClientNote = New System.Windows.Forms.CheckBox()
        Me.cboSubStatusJ = New System.Windows.Forms.ComboBox()
        Me.Panel51 = New System.Windows.Forms.Panel()
        Me.Label601 = New System.Windows.Forms.Label()
        Me.rdoPendingBK = New System.Windows.Forms.RadioButton()
        Me.cboSubStatusS = New System.Windows.Forms.ComboBox()
        Me.cboSubStatusC = New System.Windows.Forms.ComboBox()
        Me.Label603 = New System.Windows.Forms.Label()
        Me.Label604 = New System.Windows.Forms.Label()
        Me.Label609 = New System.Windows.Forms.Label()
        Me.Label620 = New System.Windows.Forms.Label()
        Me.Label623 = New System.Windows.Forms.Label()
        Me.txtCompanyUser = New System.Windows.Forms.TextBox()
        Me.TxtUserName = New System.Windows.Forms.TextBox()
        Me.txtCPassword = New System.Windows.Forms.TextBox()
        Me.txtMergeGarnName211 = New System.Windows.Forms.TextBox()
        Me.txtMergeGarnName221 = New System.Windows.Forms.TextBox()
        Me.txtMergeGarnName231 = New System.Windows.Forms.TextBox()
        Me.txtMergeGarnName241 = New System.Windows.Forms.TextBox()
        Me.txtMergeGarnName251 = New System.Windows.Forms.TextBox()
        Me.txtMergeGarnName212 = New System.Windows.Forms.TextBox()
        Me.txtMergeGarnName222 = New System.Windows.Forms.TextBox()
        Me.txtMergeGarnName232 = New System.Windows.Forms.TextBox()
        Me.txtMergeGarnName242 = New System.Windows.Forms.TextBox()
        Me.txtMergeGarnName252 = New System.Windows.Forms.TextBox()
        Me.Panel16 = New System.Windows.Forms.Panel()
        Me.Label627 = New System.Windows.Forms.Label()
        Me.ProgressBar4 = New System.Windows.Forms.ProgressBar()
        Me.TimerLoad = New System.Windows.Forms.Timer(Me.components)
        Me.lblReviewAssigned2 = New System.Windows.Forms.Label()
        Me.lblReviewAssigned3 = New System.Windows.Forms.Label()
        Me.lblReviewAssigned4 = New System.Windows.Forms.Label()
        Me.lblReviewAssigned5 = New System.Windows.Forms.Label()
        Me.lblReviewAssigned6 = New System.Windows.Forms.Label()
        Me.lblReviewAssigned7 = New System.Windows.Forms.Label()
        Me.lblReviewAssigned8 = New System.Windows.Forms.Label()
        Me.lblReviewAssigned9 = New System.Windows.Forms.Label()
        Me.lblReviewAssigned10 = New System.Windows.Forms.Label()
        Me.lblReviewAssigned1 = New System.Windows.Forms.Label()
        Me.cmdSaveGarnishment = New System.Windows.Forms.Button()
        Me.txtRecordID5 = New System.Windows.Forms.TextBox()
        Me.txtRecordID4 = New System.Windows.Forms.TextBox()
        Me.txtRecordID3 = New System.Windows.Forms.TextBox()
        Me.txtRecordID2 = New System.Windows.Forms.TextBox()
        Me.txtRecordID1 = New System.Windows.Forms.TextBox()
        Me.cmdDial21 = New System.Windows.Forms.Button()
        Me.cmdDial11 = New System.Windows.Forms.Button()
        Me.cmdDial12 = New System.Windows.Forms.Button()
        Me.cmdDial22 = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.txtMergeGarnName182 = New System.Windows.Forms.TextBox()
        Me.txtMergeGarnName192 = New System.Windows.Forms.TextBox()
        Me.txtMergeGarnName202 = New System.Windows.Forms.TextBox()
        Me.cboMergeGarnName202 = New System.Windows.Forms.ComboBox()
        Me.cboMergeGarnName192 = New System.Windows.Forms.ComboBox()
        Me.cboMergeGarnName182 = New System.Windows.Forms.ComboBox()
        Me.Label598 = New System.Windows.Forms.Label()
        Me.Label597 = New System.Windows.Forms.Label()
        Me.txtMergeGarnID202 = New System.Windows.Forms.TextBox()
        Me.txtMergeGarnID192 = New System.Windows.Forms.TextBox()
        Me.txtMergeGarnID182 = New System.Windows.Forms.TextBox()
        Me.TabControl2 = New System.Windows.Forms.TabControl()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.txtMergeGarnName181 = New System.Windows.Forms.TextBox()
        Me.txtMergeGarnName191 = New System.Windows.Forms.TextBox()
        Me.cboMergeGarnName181 = New System.Windows.Forms.ComboBox()
        Me.txtMergeGarnName201 = New System.Windows.Forms.TextBox()
        Me.cboMergeGarnName201 = New System.Windows.Forms.ComboBox()
        Me.cboMergeGarnName191 = New System.Windows.Forms.ComboBox()
        Me.txtMergeGarnID201 = New System.Windows.Forms.TextBox()
        Me.txtMergeGarnID191 = New System.Windows.Forms.TextBox()
        Me.txtMergeGarnID181 = New System.Windows.Forms.TextBox()
        Me.Label595 = New System.Windows.Forms.Label()
        Me.lblMailMerge211B = New System.Windows.Forms.Label()
        Me.lblMailMerge221B = New System.Windows.Forms.Label()
        Me.lblMailMerge231B = New System.Windows.Forms.Label()
        Me.lblMailMerge241B = New System.Windows.Forms.Label()
        Me.lblMailMerge251B = New System.Windows.Forms.Label()
        Me.lblMailMerge201B = New System.Windows.Forms.Label()
        Me.lblMailMerge181B = New System.Windows.Forms.Label()
        Me.lblMailMerge191B = New System.Windows.Forms.Label()
        Me.lblMailMerge202B = New System.Windows.Forms.Label()
        Me.lblMailMerge192B = New System.Windows.Forms.Label()
        Me.lblMailMerge212B = New System.Windows.Forms.Label()
        Me.lblMailMerge182B = New System.Windows.Forms.Label()
        Me.lblMailMerge222B = New System.Windows.Forms.Label()
        Me.lblMailMerge232B = New System.Windows.Forms.Label()
        Me.lblMailMerge242B = New System.Windows.Forms.Label()
        Me.lblMailMerge252B = New System.Windows.Forms.Label()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.cmdReset = New System.Windows.Forms.Button()
        Me.rdoHST = New System.Windows.Forms.RadioButton()
        Me.rdoPST = New System.Windows.Forms.RadioButton()
        Me.rdoMST = New System.Windows.Forms.RadioButton()
        Me.rdoCST = New System.Windows.Forms.RadioButton()
        Me.rdoEST = New System.Windows.Forms.RadioButton()
        Me.rdoUniversal = New System.Windows.Forms.RadioButton()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.Label611 = New System.Windows.Forms.Label()
        Me.lstHistory = New System.Windows.Forms.ListBox()
        Me.cmdViewUsers = New System.Windows.Forms.Button()
        Me.cboExpenseMemo18 = New System.Windows.Forms.ComboBox()
        Me.cboExpenseMemo01 = New System.Windows.Forms.ComboBox()
        Me.cboExpenseMemo02 = New System.Windows.Forms.ComboBox()
        Me.cboExpenseMemo03 = New System.Windows.Forms.ComboBox()
        Me.cboExpenseMemo04 = New System.Windows.Forms.ComboBox()
        Me.cboExpenseMemo05 = New System.Windows.Forms.ComboBox()
        Me.cboExpenseMemo06 = New System.Windows.Forms.ComboBox()
        Me.cboExpenseMemo07 = New System.Windows.Forms.ComboBox()
        Me.cboExpenseMemo08 = New System.Windows.Forms.ComboBox()
        Me.cboExpenseMemo17 = New System.Windows.Forms.ComboBox()
        Me.cboExpenseMemo16 = New System.Windows.Forms.ComboBox()
        Me.cboExpenseMemo15 = New System.Windows.Forms.ComboBox()
        Me.cboExpenseMemo14 = New System.Windows.Forms.ComboBox()
        Me.cboExpenseMemo13 = New System.Windows.Forms.ComboBox()
        Me.cboExpenseMemo12 = New System.Windows.Forms.ComboBox()
        Me.cboExpenseMemo11 = New System.Windows.Forms.ComboBox()
        Me.cboExpenseMemo10 = New System.Windows.Forms.ComboBox()
        Me.cboExpenseMemo09 = New System.Windows.Forms.ComboBox()
        Me.cboNonExpenseMemo01 = New System.Windows.Forms.ComboBox()
        Me.cboNonExpenseMemo02 = New System.Windows.Forms.ComboBox()
        Me.cboNonExpenseMemo03 = New System.Windows.Forms.ComboBox()
        Me.cboNonExpenseMemo04 = New System.Windows.Forms.ComboBox()
        Me.cboNonExpenseMemo05 = New System.Windows.Forms.ComboBox()
        Me.cboNonExpenseMemo06 = New System.Windows.Forms.ComboBox()
        Me.cboNonExpenseMemo07 = New System.Windows.Forms.ComboBox()
        Me.cboNonExpenseMemo08 = New System.Windows.Forms.ComboBox()
        Me.cboNonExpenseMemo09 = New System.Windows.Forms.ComboBox()
        Me.cboNonExpenseMemo10 = New System.Windows.Forms.ComboBox()
        Me.cboNonExpenseMemo11 = New System.Windows.Forms.ComboBox()
        Me.cboNonExpenseMemo12 = New System.Windows.Forms.ComboBox()
        Me.cboNonExpenseMemo13 = New System.Windows.Forms.ComboBox()
        Me.cboNonExpenseMemo14 = New System.Windows.Forms.ComboBox()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.lblPrincipalPaid2Date = New System.Windows.Forms.Label()
        Me.cmdShowAllAccounts = New System.Windows.Forms.Button()
        Me.Panel17 = New System.Windows.Forms.Panel()
        Me.lnkCloseCreditorAccounts = New System.Windows.Forms.LinkLabel()
        Me.lblCreditorAccounts = New System.Windows.Forms.Label()
        Me.lstCreditorMainList = New System.Windows.Forms.ListBox()
        Me.TabAttachedDocsMotions = New System.Windows.Forms.TabPage()
        Me.TabControl3 = New System.Windows.Forms.TabControl()
        Me.TabAttachedDocs = New System.Windows.Forms.TabPage()
        Me.TabMotion1 = New System.Windows.Forms.TabPage()
        Me.cmdPaths = New System.Windows.Forms.Button()
        Me.Label409 = New System.Windows.Forms.Label()
        Me.Panel18 = New System.Windows.Forms.Panel()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.cmdAttDocsPath = New System.Windows.Forms.Button()
        Me.cmdMergeDocsPath = New System.Windows.Forms.Button()
        Me.cmdNonSchDocsPath = New System.Windows.Forms.Button()
        Me.lblNonSchDocsPath = New System.Windows.Forms.Label()
        Me.lblMergeDocsPath = New System.Windows.Forms.Label()
        Me.lblAttDocsPath = New System.Windows.Forms.Label()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.Label692 = New System.Windows.Forms.Label()
        Me.Label681 = New System.Windows.Forms.Label()
        Me.Label680 = New System.Windows.Forms.Label()
        Me.Label679 = New System.Windows.Forms.Label()
        Me.Label677 = New System.Windows.Forms.Label()
        Me.Label693 = New System.Windows.Forms.Label()
        Me.txtD_Name4Court1 = New System.Windows.Forms.TextBox()
        Me.Label694 = New System.Windows.Forms.Label()
        Me.txtD_Name4Court2 = New System.Windows.Forms.TextBox()
        Me.chkAddFees = New System.Windows.Forms.CheckBox()
        Me.txtServeDate = New System.Windows.Forms.TextBox()
        Me.Label695 = New System.Windows.Forms.Label()
        Me.PickServeDate = New System.Windows.Forms.DateTimePicker()
        Me.lstCreditorsPaid = New System.Windows.Forms.ListBox()
        Me.cboCPPay = New System.Windows.Forms.ComboBox()
        Me.lstOtherCreditors = New System.Windows.Forms.ListBox()
        Me.cmdRemoveOtherCreditors = New System.Windows.Forms.Button()
        Me.cmdSaveOtherCreditors = New System.Windows.Forms.Button()
        Me.cmdRemoveCreditorsPaid = New System.Windows.Forms.Button()
        Me.cmdSaveCreditorsPaid = New System.Windows.Forms.Button()
        Me.txtOJCPayment = New System.Windows.Forms.TextBox()
        Me.txtPaymentMemo = New System.Windows.Forms.TextBox()
        Me.txtOJCDate = New System.Windows.Forms.TextBox()
        Me.cmdEditOtherCreditors = New System.Windows.Forms.Button()
        Me.cmdClearOtherCreditors = New System.Windows.Forms.Button()
        Me.lblCreditor2Name = New System.Windows.Forms.Label()
        Me.txtCostsPerC2 = New System.Windows.Forms.TextBox()
        Me.txtOJCFeesPerC2 = New System.Windows.Forms.TextBox()
        Me.txtPrincipalPerC2 = New System.Windows.Forms.TextBox()
        Me.lstOwedCreditors = New System.Windows.Forms.ListBox()
        Me.cmdEditCreditorsPaid = New System.Windows.Forms.Button()
        Me.cmdClearCreditorsPaid = New System.Windows.Forms.Button()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.txtCreditorsPaidRecordID = New System.Windows.Forms.TextBox()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.txtCreditor2ID = New System.Windows.Forms.TextBox()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label162 = New System.Windows.Forms.Label()
        Me.Label163 = New System.Windows.Forms.Label()
        Me.Label164 = New System.Windows.Forms.Label()
        Me.txtOtherCreditorsRecordID = New System.Windows.Forms.TextBox()
        Me.Label161 = New System.Windows.Forms.Label()
        Me.Label602 = New System.Windows.Forms.Label()
        Me.Label584 = New System.Windows.Forms.Label()
        Me.Label583 = New System.Windows.Forms.Label()
        Me.Label582 = New System.Windows.Forms.Label()
        Me.Label581 = New System.Windows.Forms.Label()
        Me.Label580 = New System.Windows.Forms.Label()
        Me.Label579 = New System.Windows.Forms.Label()
        Me.Label423 = New System.Windows.Forms.Label()
        Me.Label411 = New System.Windows.Forms.Label()
        Me.Label410 = New System.Windows.Forms.Label()
        Me.Label408 = New System.Windows.Forms.Label()
        Me.Label407 = New System.Windows.Forms.Label()
        Me.Label404 = New System.Windows.Forms.Label()
        Me.Label397 = New System.Windows.Forms.Label()
        Me.Label335 = New System.Windows.Forms.Label()
        Me.Label334 = New System.Windows.Forms.Label()
        Me.Label326 = New System.Windows.Forms.Label()
        Me.Label325 = New System.Windows.Forms.Label()
        Me.Label324 = New System.Windows.Forms.Label()
        Me.Label322 = New System.Windows.Forms.Label()
        Me.Label203 = New System.Windows.Forms.Label()
        Me.Label192 = New System.Windows.Forms.Label()
        Me.Label184 = New System.Windows.Forms.Label()
        Me.Label182 = New System.Windows.Forms.Label()
        Me.Label181 = New System.Windows.Forms.Label()
        Me.Label179 = New System.Windows.Forms.Label()
        Me.Label178 = New System.Windows.Forms.Label()
        Me.Label176 = New System.Windows.Forms.Label()
        Me.Label175 = New System.Windows.Forms.Label()
        Me.Label173 = New System.Windows.Forms.Label()
        Me.DateTimePicker11 = New System.Windows.Forms.DateTimePicker()
        Me.chkAnswerReceived = New System.Windows.Forms.CheckBox()
        Me.Label625 = New System.Windows.Forms.Label()
        Me.Label174 = New System.Windows.Forms.Label()
        Me.chkChargeOJC12 = New System.Windows.Forms.CheckBox()
        Me.chkChargeOJC13 = New System.Windows.Forms.CheckBox()
        Me.chkChargeOJC14 = New System.Windows.Forms.CheckBox()
        Me.chkChargeOJC15 = New System.Windows.Forms.CheckBox()
        Me.chkChargeOJC11 = New System.Windows.Forms.CheckBox()
        Me.chkChargeOJC16 = New System.Windows.Forms.CheckBox()
        Me.chkChargeOJC17 = New System.Windows.Forms.CheckBox()
        Me.chkChargeOJC18 = New System.Windows.Forms.CheckBox()
        Me.chkChargeOJC20 = New System.Windows.Forms.CheckBox()
        Me.chkChargeOJC21 = New System.Windows.Forms.CheckBox()
        Me.chkChargeOJC22 = New System.Windows.Forms.CheckBox()
        Me.chkChargeOJC23 = New System.Windows.Forms.CheckBox()
        Me.chkChargeOJC24 = New System.Windows.Forms.CheckBox()
        Me.chkChargeOJC25 = New System.Windows.Forms.CheckBox()
        Me.chkChargeOJC26 = New System.Windows.Forms.CheckBox()
        Me.chkChargeOJC27 = New System.Windows.Forms.CheckBox()
        Me.chkChargeOJC28 = New System.Windows.Forms.CheckBox()
        Me.chkChargeOJC29 = New System.Windows.Forms.CheckBox()
        Me.chkChargeOJC30 = New System.Windows.Forms.CheckBox()
        Me.chkChargeOJC31 = New System.Windows.Forms.CheckBox()
        Me.chkChargeOJC32 = New System.Windows.Forms.CheckBox()
        Me.chkChargeOJC01 = New System.Windows.Forms.CheckBox()
        Me.chkChargeOJC02 = New System.Windows.Forms.CheckBox()
        Me.chkChargeOJC03 = New System.Windows.Forms.CheckBox()
        Me.chkChargeOJC04 = New System.Windows.Forms.CheckBox()
        Me.chkChargeOJC05 = New System.Windows.Forms.CheckBox()
        Me.chkChargeOJC06 = New System.Windows.Forms.CheckBox()
        Me.chkChargeOJC07 = New System.Windows.Forms.CheckBox()
        Me.chkChargeOJC08 = New System.Windows.Forms.CheckBox()
        Me.chkChargeOJC09 = New System.Windows.Forms.CheckBox()
        Me.chkChargeOJC10 = New System.Windows.Forms.CheckBox()
        Me.chkChargeOJC19 = New System.Windows.Forms.CheckBox()
        Me.Label626 = New System.Windows.Forms.Label()
        Me.lblTotalChargeExpenses = New System.Windows.Forms.Label()
        Me.Label628 = New System.Windows.Forms.Label()
        Me.lblTotalChargeExpenses1 = New System.Windows.Forms.Label()
        Me.chkNoBillOJC = New System.Windows.Forms.CheckBox()
        Me.chkNoBillOJC2 = New System.Windows.Forms.CheckBox()
        Me.lblActiveMotionNotice = New System.Windows.Forms.Label()
        Me.chkActiveMotion = New System.Windows.Forms.CheckBox()
        Me.lstSearches1 = New System.Windows.Forms.ListBox()
        Me.lstSearches2 = New System.Windows.Forms.ListBox()
        Me.chkNoDoPOESearches1 = New System.Windows.Forms.CheckBox()
        Me.chkNoDoPOESearches2 = New System.Windows.Forms.CheckBox()
        Me.Panel19 = New System.Windows.Forms.Panel()
        Me.Label219 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.chkMotionActive = New System.Windows.Forms.CheckBox()
        Me.cboMotionType = New System.Windows.Forms.ComboBox()
        Me.cmdMotionRemove = New System.Windows.Forms.Button()
        Me.cmdMotionNew = New System.Windows.Forms.Button()
        Me.cmdMotionSave = New System.Windows.Forms.Button()
        Me.Label264 = New System.Windows.Forms.Label()
        Me.txtMotionNotes = New System.Windows.Forms.RichTextBox()
        Me.txtMotionStartDate = New System.Windows.Forms.TextBox()
        Me.txtMotionDate5 = New System.Windows.Forms.TextBox()
        Me.txtMotionDate4 = New System.Windows.Forms.TextBox()
        Me.txtMotionDate3 = New System.Windows.Forms.TextBox()
        Me.txtMotionDate2 = New System.Windows.Forms.TextBox()
        Me.txtMotionDate1 = New System.Windows.Forms.TextBox()
        Me.lblMotionDate3 = New System.Windows.Forms.Label()
        Me.lblMotionDate6 = New System.Windows.Forms.Label()
        Me.lblMotionStartDate = New System.Windows.Forms.Label()
        Me.lblMotionDate5 = New System.Windows.Forms.Label()
        Me.lblMotionDate1 = New System.Windows.Forms.Label()
        Me.lblMotionDate2 = New System.Windows.Forms.Label()
        Me.lblMotionDate4 = New System.Windows.Forms.Label()
        Me.lstMotions = New System.Windows.Forms.ListBox()
        Me.txtMotionRI = New System.Windows.Forms.TextBox()
        Me.lblMotionName = New System.Windows.Forms.Label()
        Me.txtMotionTypeRI = New System.Windows.Forms.TextBox()
        Me.chkNoDoBankSearches1 = New System.Windows.Forms.CheckBox()
        Me.chkNoDoBankSearches2 = New System.Windows.Forms.CheckBox()
        Me.lstMotionTypesRI = New System.Windows.Forms.ListBox()
        Me.lstMotionTypesNRI = New System.Windows.Forms.ListBox()
        Me.PickerMotion01 = New System.Windows.Forms.DateTimePicker()
        Me.PickerMotion02 = New System.Windows.Forms.DateTimePicker()
        Me.PickerMotion03 = New System.Windows.Forms.DateTimePicker()
        Me.PickerMotion04 = New System.Windows.Forms.DateTimePicker()
        Me.PickerMotion05 = New System.Windows.Forms.DateTimePicker()
        Me.PickerMotion06 = New System.Windows.Forms.DateTimePicker()
        Me.lblMotionJDName = New System.Windows.Forms.Label()
        Me.cboMotionJDNames = New System.Windows.Forms.ComboBox()
        Me.Label241 = New System.Windows.Forms.Label()
        Me.txtMotionShortName = New System.Windows.Forms.TextBox()
        Me.lblLastWorkedDate = New System.Windows.Forms.Label()
        Me.TabCalendar = New System.Windows.Forms.TabPage()
        Me.Label217 = New System.Windows.Forms.Label()
        Me.chkBillOJCSeperate = New System.Windows.Forms.CheckBox()
        Me.txtNextNumber = New System.Windows.Forms.TextBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.txtCheckMemo = New System.Windows.Forms.TextBox()
        Me.txtCheckDate = New System.Windows.Forms.TextBox()
        Me.cmdSaveCheck = New System.Windows.Forms.Button()
        Me.Label247 = New System.Windows.Forms.Label()
        Me.Label257 = New System.Windows.Forms.Label()
        Me.DatePickerCheckDate = New System.Windows.Forms.DateTimePicker()
        Me.Label258 = New System.Windows.Forms.Label()
        Me.Label243 = New System.Windows.Forms.Label()
        Me.lstChecks = New System.Windows.Forms.ListBox()
        Me.cmdChecksIssued = New System.Windows.Forms.Button()
        Me.cmdDeleteCheck = New System.Windows.Forms.Button()
        Me.linklabelCheckClose = New System.Windows.Forms.LinkLabel()
        Me.cmdCombine = New System.Windows.Forms.Button()
        Me.lblOriginalAmount = New System.Windows.Forms.Label()
        Me.lblOriginalPreInterest = New System.Windows.Forms.Label()
        Me.Label267 = New System.Windows.Forms.Label()
        Me.Label276 = New System.Windows.Forms.Label()
        Me.Label379 = New System.Windows.Forms.Label()
        Me.Label378 = New System.Windows.Forms.Label()
        Me.lblLast4SSN1 = New System.Windows.Forms.Label()
        Me.lblLast4SSN2 = New System.Windows.Forms.Label()
        Me.txtLast4SSN1 = New System.Windows.Forms.Label()
        Me.Label376 = New System.Windows.Forms.Label()
        Me.txtLast4SSN4 = New System.Windows.Forms.Label()
        Me.txtLast4SSN3 = New System.Windows.Forms.Label()
        Me.txtLast4SSN2 = New System.Windows.Forms.Label()
        Me.PanelDebtorList = New System.Windows.Forms.Panel()
        Me.LabelDebtorList = New System.Windows.Forms.Label()
        Me.PanelOtherCreditors = New System.Windows.Forms.Panel()
        Me.LabelOtherCreditors = New System.Windows.Forms.Label()
        Me.Panelletters = New System.Windows.Forms.Panel()
        Me.Labelletters = New System.Windows.Forms.Label()
        Me.Panelchecks = New System.Windows.Forms.Panel()
        Me.Labelchecks = New System.Windows.Forms.Label()
        Me.Panelhistory = New System.Windows.Forms.Panel()
        Me.Labelhistory = New System.Windows.Forms.Label()
        Me.PanelGarnishmentList = New System.Windows.Forms.Panel()
        Me.LabelGarnishmentList = New System.Windows.Forms.Label()
        Me.PanelMotions = New System.Windows.Forms.Panel()
        Me.LabelMotions = New System.Windows.Forms.Label()
        Me.PanelDocList1 = New System.Windows.Forms.Panel()
        Me.LabelDocList1 = New System.Windows.Forms.Label()
        Me.PanelCreditorsPaid = New System.Windows.Forms.Panel()
        Me.LabelCreditorsPaid = New System.Windows.Forms.Label()
        Me.PanelSearches2 = New System.Windows.Forms.Panel()
        Me.LabelSearches2 = New System.Windows.Forms.Label()
        Me.PanelOwedCreditors = New System.Windows.Forms.Panel()
        Me.LabelOwedCreditors = New System.Windows.Forms.Label()
        Me.PanelSearches1 = New System.Windows.Forms.Panel()
        Me.LabelSearches1 = New System.Windows.Forms.Label()
        Me.Panel20 = New System.Windows.Forms.Panel()
        Me.Label377 = New System.Windows.Forms.Label()
        Me.LstDebtorPayments = New System.Windows.Forms.ListBox()
        Me.Label380 = New System.Windows.Forms.Label()
        Me.TxtGarnNotes = New System.Windows.Forms.RichTextBox()
        Me.Label428 = New System.Windows.Forms.Label()
        Me.Label381 = New System.Windows.Forms.Label()
        Me.TabControl6 = New System.Windows.Forms.TabControl()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.TabPage11 = New System.Windows.Forms.TabPage()
        Me.CmdSwap1 = New System.Windows.Forms.Button()
        Me.CmdSwap2 = New System.Windows.Forms.Button()
        Me.Label389 = New System.Windows.Forms.Label()
        Me.Panel21 = New System.Windows.Forms.Panel()
        Me.Label429 = New System.Windows.Forms.Label()
        Me.CmdSubmitG = New System.Windows.Forms.Button()
        Me.TxtNewNotesG = New System.Windows.Forms.RichTextBox()
        Me.CmdSpellCheckG = New System.Windows.Forms.Button()
        Me.Label430 = New System.Windows.Forms.Label()
        Me.Label431 = New System.Windows.Forms.Label()
        Me.CboDebtorName5 = New System.Windows.Forms.ComboBox()
        Me.ChkJDDoc = New System.Windows.Forms.CheckBox()
        Me.ChkOJCDoc = New System.Windows.Forms.CheckBox()
        Me.txtDebtorID5 = New System.Windows.Forms.TextBox()
        Me.Panel22 = New System.Windows.Forms.Panel()
        Me.Label432 = New System.Windows.Forms.Label()
        Me.txtDate2 = New System.Windows.Forms.TextBox()
        Me.txtDate3 = New System.Windows.Forms.TextBox()
        Me.txtExpenseAmount1 = New System.Windows.Forms.TextBox()
        Me.txtExpenseAmount2 = New System.Windows.Forms.TextBox()
        Me.txtExpenseAmount3 = New System.Windows.Forms.TextBox()
        Me.txtExpenseAmount4 = New System.Windows.Forms.TextBox()
        Me.txtExpenseAmount5 = New System.Windows.Forms.TextBox()
        Me.txtExpenseAmount6 = New System.Windows.Forms.TextBox()
        Me.txtExpenseAmount7 = New System.Windows.Forms.TextBox()
        Me.txtExpenseAmount8 = New System.Windows.Forms.TextBox()
        Me.txtExpenseMemo1 = New System.Windows.Forms.TextBox()
        Me.txtExpenseMemo2 = New System.Windows.Forms.TextBox()
        Me.txtExpenseMemo3 = New System.Windows.Forms.TextBox()
        Me.txtExpenseDate1 = New System.Windows.Forms.TextBox()
        Me.txtExpenseDate2 = New System.Windows.Forms.TextBox()
        Me.txtExpenseDate3 = New System.Windows.Forms.TextBox()
        Me.txtExpenseDate4 = New System.Windows.Forms.TextBox()
        Me.txtExpenseDate5 = New System.Windows.Forms.TextBox()
        Me.txtExpenseDate6 = New System.Windows.Forms.TextBox()
        Me.txtExpenseDate7 = New System.Windows.Forms.TextBox()
        Me.txtExpenseDate8 = New System.Windows.Forms.TextBox()
        Me.lblInterestSince1 = New System.Windows.Forms.Label()
        Me.lblInterestSince2 = New System.Windows.Forms.Label()
        Me.lblInterestSince3 = New System.Windows.Forms.Label()
        Me.lblInterestSince4 = New System.Windows.Forms.Label()
        Me.TbcMain.SuspendLayout()
        Me.TabDebtor1.SuspendLayout()
        Me.TabDebtor2.SuspendLayout()
        Me.TabCreditor.SuspendLayout()
        Me.TabJudgment.SuspendLayout()
        Me.TabPayments.SuspendLayout()
        Me.TabMemo.SuspendLayout()
        Me.TabDebtorList.SuspendLayout()
        Me.tbcControl1.SuspendLayout()
        Me.TabEmploymentBanking1.SuspendLayout()
        Me.TabAssets1.SuspendLayout()
        Me.tbcControl2.SuspendLayout()
        Me.TabEmploymentBanking2.SuspendLayout()
        Me.TabAssets2.SuspendLayout()
        Me.TabLetters1.SuspendLayout()
        Me.TabLetters2.SuspendLayout()
        Me.TabExpenses.SuspendLayout()
        Me.tbcControl3.SuspendLayout()
        Me.TabStyle.SuspendLayout()
        Me.TabSolicitationLetters.SuspendLayout()
        Me.tbcControl4.SuspendLayout()
        Me.TabDebtorPayments.SuspendLayout()
        Me.TabCreditorPayments.SuspendLayout()
        Me.TabCurrentGarnishments.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabControl5.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPrint.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabNotes1.SuspendLayout()
        Me.TabRemarks2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.PanelLetter1.SuspendLayout()
        Me.PanelLetter2.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.TabUserDefined.SuspendLayout()
        Me.Panel99.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.pnlC1.SuspendLayout()
        Me.pnlD1.SuspendLayout()
        Me.PnlD2.SuspendLayout()
        Me.TabUserDefinedD1.SuspendLayout()
        Me.TabUserDefinedD2.SuspendLayout()
        Me.TabImportantInfo.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.tabSearches.SuspendLayout()
        Me.TabSearches2.SuspendLayout()
        Me.TabRestore.SuspendLayout()
        Me.TabScheduledMailMerge.SuspendLayout()
        Me.TabScheduledMailMerge2.SuspendLayout()
        Me.Panel51.SuspendLayout()
        Me.Panel16.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel17.SuspendLayout()
        Me.TabAttachedDocsMotions.SuspendLayout()
        Me.TabControl3.SuspendLayout()
        Me.TabAttachedDocs.SuspendLayout()
        Me.TabMotion1.SuspendLayout()
        Me.Panel18.SuspendLayout()
        Me.Panel19.SuspendLayout()
        Me.TabCalendar.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.PanelDebtorList.SuspendLayout()
        Me.PanelOtherCreditors.SuspendLayout()
        Me.Panelletters.SuspendLayout()
        Me.Panelchecks.SuspendLayout()
        Me.Panelhistory.SuspendLayout()
        Me.PanelGarnishmentList.SuspendLayout()
        Me.PanelMotions.SuspendLayout()
        Me.PanelDocList1.SuspendLayout()
        Me.PanelCreditorsPaid.SuspendLayout()
        Me.PanelSearches2.SuspendLayout()
        Me.PanelOwedCreditors.SuspendLayout()
        Me.PanelSearches1.SuspendLayout()
        Me.Panel20.SuspendLayout()
        Me.TabControl6.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        Me.Panel21.SuspendLayout()
        Me.Panel22.SuspendLayout()
        Me.SuspendLayout()
        Me.TbcMain.Location = New System.Drawing.Point(4, 316)
        Me.TbcMain.Name = "TbcMain"
        Me.TbcMain.Size = New System.Drawing.Size(1000, 550)
        Me.TbcMain.Text = "Tbc Main"
        Me.TbcMain.Controls.Add(Me.TabImportantInfo)
        Me.TbcMain.Controls.Add(Me.TabDebtor1)
        Me.TbcMain.Controls.Add(Me.TabDebtor2)
        Me.TbcMain.Controls.Add(Me.TabCreditor)
        Me.TbcMain.Controls.Add(Me.TabJudgment)
        Me.TbcMain.Controls.Add(Me.TabPayments)
        Me.TbcMain.Controls.Add(Me.TabExpenses)
        Me.TbcMain.Controls.Add(Me.TabMemo)
        Me.TbcMain.Controls.Add(Me.TabDebtorList)
        Me.TbcMain.Controls.Add(Me.TabCurrentGarnishments)
        Me.TbcMain.Controls.Add(Me.TabPrint)
        Me.TbcMain.Controls.Add(Me.TabUserDefined)
        Me.TbcMain.Controls.Add(Me.tabSearches)
        Me.TbcMain.Controls.Add(Me.TabSearches2)
        Me.TbcMain.Controls.Add(Me.TabScheduledMailMerge)
        Me.TbcMain.Controls.Add(Me.TabScheduledMailMerge2)
        Me.TbcMain.Controls.Add(Me.TabAttachedDocsMotions)
        Me.TbcMain.Controls.Add(Me.TabRestore)
        Me.TbcMain.Controls.Add(Me.TabCalendar)
        Me.TabDebtor1.Name = "TabDebtor1"
        Me.TabDebtor1.Text = " Debtor 1 "
        Me.TabDebtor1.AutoScroll = True
        Me.TabDebtor1.Controls.Add(Me.pnlD1)
        Me.TabDebtor1.Controls.Add(Me.chkDead_End1)
        Me.TabDebtor1.Controls.Add(Me.txtD_SPOUSE_DL1)
        Me.TabDebtor1.Controls.Add(Me.txtD_SPOUSE_DL_STATE1)
        Me.TabDebtor1.Controls.Add(Me.chkSSI1)
        Me.TabDebtor1.Controls.Add(Me.chkSkiptrace_Needed1)
        Me.TabDebtor1.Controls.Add(Me.chkSearch03_Needed1)
        Me.TabDebtor1.Controls.Add(Me.chkSearch05_Needed1)
        Me.TabDebtor1.Controls.Add(Me.chkSearch07_Needed1)
        Me.TabDebtor1.Controls.Add(Me.chkSearch09_Needed1)
        Me.TabDebtor1.Controls.Add(Me.chkSearch11_Needed1)
        Me.TabDebtor1.Controls.Add(Me.chkSearch13_Needed1)
        Me.TabDebtor1.Controls.Add(Me.chkSearch02_Needed1)
        Me.TabDebtor1.Controls.Add(Me.chkSearch04_Needed1)
        Me.TabDebtor1.Controls.Add(Me.chkSearch06_Needed1)
        Me.TabDebtor1.Controls.Add(Me.chkSearch08_Needed1)
        Me.TabDebtor1.Controls.Add(Me.chkSearch10_Needed1)
        Me.TabDebtor1.Controls.Add(Me.chkSearch12_Needed1)
        Me.TabDebtor1.Controls.Add(Me.chkSearch14_Needed1)
        Me.TabDebtor1.Controls.Add(Me.chkSearch15_Needed1)
        Me.TabDebtor1.Controls.Add(Me.chkVerifiedAddress1)
        Me.TabDebtor1.Controls.Add(Me.lblLine03)
        Me.TabDebtor1.Controls.Add(Me.lblLine02)
        Me.TabDebtor1.Controls.Add(Me.lblDebtorForm40)
        Me.TabDebtor1.Controls.Add(Me.lblDebtorForm39)
        Me.TabDebtor1.Controls.Add(Me.lblDebtorForm31)
        Me.TabDebtor1.Controls.Add(Me.lblDebtorForm32)
        Me.TabDebtor1.Controls.Add(Me.lblDebtorForm34)
        Me.TabDebtor1.Controls.Add(Me.lblDebtorForm38)
        Me.TabDebtor1.Controls.Add(Me.lblDebtorForm36)
        Me.TabDebtor1.Controls.Add(Me.lblDebtorForm37)
        Me.TabDebtor1.Controls.Add(Me.lblDebtorForm33)
        Me.TabDebtor1.Controls.Add(Me.lblDebtorForm35)
        Me.TabDebtor1.Controls.Add(Me.lblDebtorForm22)
        Me.TabDebtor1.Controls.Add(Me.lblDebtorForm21)
        Me.TabDebtor1.Controls.Add(Me.lblDebtorForm20)
        Me.TabDebtor1.Controls.Add(Me.lblDebtorForm19)
        Me.TabDebtor1.Controls.Add(Me.lblDebtorForm18)
        Me.TabDebtor1.Controls.Add(Me.lblDebtorForm17)
        Me.TabDebtor1.Controls.Add(Me.lblDebtorForm13)
        Me.TabDebtor1.Controls.Add(Me.lblDebtorForm12)
        Me.TabDebtor1.Controls.Add(Me.lblDebtorForm11)
        Me.TabDebtor1.Controls.Add(Me.lblDebtorForm10)
        Me.TabDebtor1.Controls.Add(Me.lblDebtorForm6)
        Me.TabDebtor1.Controls.Add(Me.lblDebtorForm5)
        Me.TabDebtor1.Controls.Add(Me.lblDebtorForm3)
        Me.TabDebtor1.Controls.Add(Me.lblDebtorForm2)
        Me.TabDebtor1.Controls.Add(Me.lblDebtorForm1)
        Me.TabDebtor1.Controls.Add(Me.txtSearch05_Date1)
        Me.TabDebtor1.Controls.Add(Me.txtSearch06_Date1)
        Me.TabDebtor1.Controls.Add(Me.txtSearch09_Date1)
        Me.TabDebtor1.Controls.Add(Me.txtSearch08_Date1)
        Me.TabDebtor1.Controls.Add(Me.txtSearch11_Date1)
        Me.TabDebtor1.Controls.Add(Me.txtSearch12_Date1)
        Me.TabDebtor1.Controls.Add(Me.txtSearch03_Date1)
        Me.TabDebtor1.Controls.Add(Me.txtSearch13_Date1)
        Me.TabDebtor1.Controls.Add(Me.txtSearch10_Date1)
        Me.TabDebtor1.Controls.Add(Me.txtSearch14_Date1)
        Me.TabDebtor1.Controls.Add(Me.txtSearch07_Date1)
        Me.TabDebtor1.Controls.Add(Me.txtSearch04_Date1)
        Me.TabDebtor1.Controls.Add(Me.txtSkiptrace_Date1)
        Me.TabDebtor1.Controls.Add(Me.txtSearch15_Date1)
        Me.TabDebtor1.Controls.Add(Me.txtD_LAST_NAME1)
        Me.TabDebtor1.Controls.Add(Me.txtD_MAILNAME1)
        Me.TabDebtor1.Controls.Add(Me.txtD_GENDER1)
        Me.TabDebtor1.Controls.Add(Me.txtD_FIRST_NAME1)
        Me.TabDebtor1.Controls.Add(Me.txtAKA1)
        Me.TabDebtor1.Controls.Add(Me.txtD_SPOUSE_NAME1)
        Me.TabDebtor1.Controls.Add(Me.txtD_SPOUSE_DOB1)
        Me.TabDebtor1.Controls.Add(Me.txtD_SPOUSE_SSN1)
        Me.TabDebtor1.Controls.Add(Me.txtD_DOB1)
        Me.TabDebtor1.Controls.Add(Me.txtD_PHONE11)
        Me.TabDebtor1.Controls.Add(Me.txtPhone1Date1)
        Me.TabDebtor1.Controls.Add(Me.txtD_PHONE21)
        Me.TabDebtor1.Controls.Add(Me.txtPhone2Date1)
        Me.TabDebtor1.Controls.Add(Me.txtD_CITY1)
        Me.TabDebtor1.Controls.Add(Me.txtD_ADDRESS1)
        Me.TabDebtor1.Controls.Add(Me.txtD_State1)
        Me.TabDebtor1.Controls.Add(Me.txtD_Zip1)
        Me.TabDebtor1.Controls.Add(Me.txtAddress_Date1)
        Me.TabDebtor1.Controls.Add(Me.txtD_DL_STATE1)
        Me.TabDebtor1.Controls.Add(Me.txtAddress_Verified_Date1)
        Me.TabDebtor1.Controls.Add(Me.txtD_EMAIL1)
        Me.TabDebtor1.Controls.Add(Me.txtCountyResidence1)
        Me.TabDebtor1.Controls.Add(Me.txtLandlor_Date1)
        Me.TabDebtor1.Controls.Add(Me.TxtLandlord1)
        Me.TabDebtor1.Controls.Add(Me.txtD_DL1)
        Me.TabDebtor1.Controls.Add(Me.txtSearch02_Date1)
        Me.TabDebtor1.Controls.Add(Me.txtD_SSN1)
        Me.TabDebtor1.Controls.Add(Me.txtIdNumber1)
        Me.TabDebtor1.Controls.Add(Me.tbcControl1)
        Me.TabDebtor1.Controls.Add(Me.chkMarkDebtor1)
        Me.TabDebtor1.Controls.Add(Me.chkIsJudgment1)
        Me.TabDebtor1.Controls.Add(Me.chkIsCollection1)
        Me.TabDebtor1.Controls.Add(Me.chkActivePayment1)
        Me.TabDebtor1.Controls.Add(Me.chkActiveExecution1)
        Me.TabDebtor1.Controls.Add(Me.chkActiveDebtor1)
        Me.TabDebtor1.Controls.Add(Me.chkPossExecution1)
        Me.TabDebtor1.Controls.Add(Me.chkNeither1)
        Me.TabDebtor1.Controls.Add(Me.txtScore21)
        Me.TabDebtor1.Controls.Add(Me.txtScore11)
        Me.TabDebtor1.Controls.Add(Me.lblAge1)
        Me.TabDebtor1.Controls.Add(Me.chkDoNotCall1)
        Me.TabDebtor1.Controls.Add(Me.cboLastResult1)
        Me.TabDebtor1.Controls.Add(Me.Pick3_1)
        Me.TabDebtor1.Controls.Add(Me.Pick4_1)
        Me.TabDebtor1.Controls.Add(Me.Pick5_1)
        Me.TabDebtor1.Controls.Add(Me.Pick6_1)
        Me.TabDebtor1.Controls.Add(Me.Pick7_1)
        Me.TabDebtor1.Controls.Add(Me.Pick8_1)
        Me.TabDebtor1.Controls.Add(Me.Pick9_1)
        Me.TabDebtor1.Controls.Add(Me.Pick10_1)
        Me.TabDebtor1.Controls.Add(Me.Pick11_1)
        Me.TabDebtor1.Controls.Add(Me.Pick12_1)
        Me.TabDebtor1.Controls.Add(Me.Pick13_1)
        Me.TabDebtor1.Controls.Add(Me.Pick14_1)
        Me.TabDebtor1.Controls.Add(Me.Pick15_1)
        Me.TabDebtor1.Controls.Add(Me.Pick2_1)
        Me.TabDebtor1.Controls.Add(Me.Pick1_1)
        Me.TabDebtor1.Controls.Add(Me.cmdScore1)
        Me.TabDebtor1.Controls.Add(Me.PickerDebtorAddress1)
        Me.TabDebtor1.Controls.Add(Me.PickerPhone21)
        Me.TabDebtor1.Controls.Add(Me.PickerPhone11)
        Me.TabDebtor1.Controls.Add(Me.Label606)
        Me.TabDebtor1.Controls.Add(Me.Label614)
        Me.TabDebtor1.Controls.Add(Me.Label613)
        Me.TabDebtor1.Controls.Add(Me.Label607)
        Me.TabDebtor1.Controls.Add(Me.Label617)
        Me.TabDebtor1.Controls.Add(Me.Label616)
        Me.TabDebtor1.Controls.Add(Me.Label615)
        Me.TabDebtor1.Controls.Add(Me.chkUpLowD1)
        Me.TabDebtor1.Controls.Add(Me.cmdSpellCheck1)
        Me.TabDebtor1.Controls.Add(Me.txtNewNotes1)
        Me.TabDebtor1.Controls.Add(Me.cmdSubmit1)
        Me.TabDebtor1.Controls.Add(Me.chkSkipStatement1)
        Me.TabDebtor1.Controls.Add(Me.cmdCopy1)
        Me.TabDebtor1.Controls.Add(Me.cmdDial21)
        Me.TabDebtor1.Controls.Add(Me.cmdDial11)
        Me.TabDebtor1.Controls.Add(Me.txtD_Name4Court1)
        Me.TabDebtor1.Controls.Add(Me.chkNoDoPOESearches1)
        Me.TabDebtor1.Controls.Add(Me.chkNoDoBankSearches1)
        Me.TabDebtor2.Name = "TabDebtor2"
        Me.TabDebtor2.Text = " Debtor 2 "
        Me.TabDebtor2.AutoScroll = True
        Me.TabDebtor2.Controls.Add(Me.PnlD2)
        Me.TabDebtor2.Controls.Add(Me.lblDebtorForm16)
        Me.TabDebtor2.Controls.Add(Me.Label1)
        Me.TabDebtor2.Controls.Add(Me.Label2)
        Me.TabDebtor2.Controls.Add(Me.chkDead_End2)
        Me.TabDebtor2.Controls.Add(Me.txtD_SPOUSE_DL2)
        Me.TabDebtor2.Controls.Add(Me.txtD_SPOUSE_DL_STATE2)
        Me.TabDebtor2.Controls.Add(Me.chkSSI2)
        Me.TabDebtor2.Controls.Add(Me.chkSkiptrace_Needed2)
        Me.TabDebtor2.Controls.Add(Me.chkSearch03_Needed2)
        Me.TabDebtor2.Controls.Add(Me.chkSearch05_Needed2)
        Me.TabDebtor2.Controls.Add(Me.chkSearch07_Needed2)
        Me.TabDebtor2.Controls.Add(Me.chkSearch09_Needed2)
        Me.TabDebtor2.Controls.Add(Me.chkSearch11_Needed2)
        Me.TabDebtor2.Controls.Add(Me.chkSearch13_Needed2)
        Me.TabDebtor2.Controls.Add(Me.chkSearch02_Needed2)
        Me.TabDebtor2.Controls.Add(Me.chkSearch04_Needed2)
        Me.TabDebtor2.Controls.Add(Me.chkSearch06_Needed2)
        Me.TabDebtor2.Controls.Add(Me.chkSearch08_Needed2)
        Me.TabDebtor2.Controls.Add(Me.chkSearch10_Needed2)
        Me.TabDebtor2.Controls.Add(Me.chkSearch12_Needed2)
        Me.TabDebtor2.Controls.Add(Me.chkSearch14_Needed2)
        Me.TabDebtor2.Controls.Add(Me.chkSearch15_Needed2)
        Me.TabDebtor2.Controls.Add(Me.chkVerifiedAddress2)
        Me.TabDebtor2.Controls.Add(Me.Label3)
        Me.TabDebtor2.Controls.Add(Me.Label6)
        Me.TabDebtor2.Controls.Add(Me.Label7)
        Me.TabDebtor2.Controls.Add(Me.Label8)
        Me.TabDebtor2.Controls.Add(Me.Label9)
        Me.TabDebtor2.Controls.Add(Me.Label10)
        Me.TabDebtor2.Controls.Add(Me.Label11)
        Me.TabDebtor2.Controls.Add(Me.Label12)
        Me.TabDebtor2.Controls.Add(Me.Label13)
        Me.TabDebtor2.Controls.Add(Me.Label14)
        Me.TabDebtor2.Controls.Add(Me.Label15)
        Me.TabDebtor2.Controls.Add(Me.Label16)
        Me.TabDebtor2.Controls.Add(Me.lbl17)
        Me.TabDebtor2.Controls.Add(Me.Label18)
        Me.TabDebtor2.Controls.Add(Me.Label21)
        Me.TabDebtor2.Controls.Add(Me.Label22)
        Me.TabDebtor2.Controls.Add(Me.Label23)
        Me.TabDebtor2.Controls.Add(Me.Label24)
        Me.TabDebtor2.Controls.Add(Me.Label25)
        Me.TabDebtor2.Controls.Add(Me.Label26)
        Me.TabDebtor2.Controls.Add(Me.Label27)
        Me.TabDebtor2.Controls.Add(Me.Label28)
        Me.TabDebtor2.Controls.Add(Me.Label29)
        Me.TabDebtor2.Controls.Add(Me.Label30)
        Me.TabDebtor2.Controls.Add(Me.Label31)
        Me.TabDebtor2.Controls.Add(Me.Label32)
        Me.TabDebtor2.Controls.Add(Me.Label33)
        Me.TabDebtor2.Controls.Add(Me.Label34)
        Me.TabDebtor2.Controls.Add(Me.Label35)
        Me.TabDebtor2.Controls.Add(Me.Label36)
        Me.TabDebtor2.Controls.Add(Me.Label37)
        Me.TabDebtor2.Controls.Add(Me.Label38)
        Me.TabDebtor2.Controls.Add(Me.Label39)
        Me.TabDebtor2.Controls.Add(Me.Label40)
        Me.TabDebtor2.Controls.Add(Me.Label41)
        Me.TabDebtor2.Controls.Add(Me.Label43)
        Me.TabDebtor2.Controls.Add(Me.Label44)
        Me.TabDebtor2.Controls.Add(Me.Label45)
        Me.TabDebtor2.Controls.Add(Me.txtSearch06_Date2)
        Me.TabDebtor2.Controls.Add(Me.txtSearch09_Date2)
        Me.TabDebtor2.Controls.Add(Me.txtSearch08_Date2)
        Me.TabDebtor2.Controls.Add(Me.txtSearch11_Date2)
        Me.TabDebtor2.Controls.Add(Me.txtSearch12_Date2)
        Me.TabDebtor2.Controls.Add(Me.txtSearch03_Date2)
        Me.TabDebtor2.Controls.Add(Me.txtSearch13_Date2)
        Me.TabDebtor2.Controls.Add(Me.txtSearch14_Date2)
        Me.TabDebtor2.Controls.Add(Me.txtSearch07_Date2)
        Me.TabDebtor2.Controls.Add(Me.txtSearch04_Date2)
        Me.TabDebtor2.Controls.Add(Me.txtSkiptrace_Date2)
        Me.TabDebtor2.Controls.Add(Me.txtSearch15_Date2)
        Me.TabDebtor2.Controls.Add(Me.txtD_LAST_NAME2)
        Me.TabDebtor2.Controls.Add(Me.txtD_MAILNAME2)
        Me.TabDebtor2.Controls.Add(Me.txtD_GENDER2)
        Me.TabDebtor2.Controls.Add(Me.txtD_FIRST_NAME2)
        Me.TabDebtor2.Controls.Add(Me.txtAKA2)
        Me.TabDebtor2.Controls.Add(Me.txtD_SPOUSE_NAME2)
        Me.TabDebtor2.Controls.Add(Me.txtD_SPOUSE_DOB2)
        Me.TabDebtor2.Controls.Add(Me.txtD_SPOUSE_SSN2)
        Me.TabDebtor2.Controls.Add(Me.txtD_DOB2)
        Me.TabDebtor2.Controls.Add(Me.txtD_PHONE12)
        Me.TabDebtor2.Controls.Add(Me.txtPhone1Date2)
        Me.TabDebtor2.Controls.Add(Me.txtD_PHONE22)
        Me.TabDebtor2.Controls.Add(Me.txtPhone2Date2)
        Me.TabDebtor2.Controls.Add(Me.txtD_CITY2)
        Me.TabDebtor2.Controls.Add(Me.txtD_ADDRESS2)
        Me.TabDebtor2.Controls.Add(Me.txtD_State2)
        Me.TabDebtor2.Controls.Add(Me.txtD_Zip2)
        Me.TabDebtor2.Controls.Add(Me.txtAddress_Date2)
        Me.TabDebtor2.Controls.Add(Me.txtD_DL_STATE2)
        Me.TabDebtor2.Controls.Add(Me.txtAddress_Verified_Date2)
        Me.TabDebtor2.Controls.Add(Me.txtD_EMAIL2)
        Me.TabDebtor2.Controls.Add(Me.txtCountyResidence2)
        Me.TabDebtor2.Controls.Add(Me.txtLandlor_Date2)
        Me.TabDebtor2.Controls.Add(Me.TxtLandlord2)
        Me.TabDebtor2.Controls.Add(Me.txtD_DL2)
        Me.TabDebtor2.Controls.Add(Me.txtSearch02_Date2)
        Me.TabDebtor2.Controls.Add(Me.txtD_SSN2)
        Me.TabDebtor2.Controls.Add(Me.txtSearch05_Date2)
        Me.TabDebtor2.Controls.Add(Me.txtSearch10_Date2)
        Me.TabDebtor2.Controls.Add(Me.txtIdNumber2)
        Me.TabDebtor2.Controls.Add(Me.chkMarkDebtor2)
        Me.TabDebtor2.Controls.Add(Me.tbcControl2)
        Me.TabDebtor2.Controls.Add(Me.chkActiveDebtor2)
        Me.TabDebtor2.Controls.Add(Me.chkActiveExecution2)
        Me.TabDebtor2.Controls.Add(Me.chkActivePayment2)
        Me.TabDebtor2.Controls.Add(Me.chkIsCollection2)
        Me.TabDebtor2.Controls.Add(Me.chkIsJudgment2)
        Me.TabDebtor2.Controls.Add(Me.chkPossExecution2)
        Me.TabDebtor2.Controls.Add(Me.chkNeither2)
        Me.TabDebtor2.Controls.Add(Me.txtScore22)
        Me.TabDebtor2.Controls.Add(Me.txtScore12)
        Me.TabDebtor2.Controls.Add(Me.lblAge2)
        Me.TabDebtor2.Controls.Add(Me.chkDoNotCall2)
        Me.TabDebtor2.Controls.Add(Me.cboLastResult2)
        Me.TabDebtor2.Controls.Add(Me.Pick1_2)
        Me.TabDebtor2.Controls.Add(Me.Pick2_2)
        Me.TabDebtor2.Controls.Add(Me.Pick3_2)
        Me.TabDebtor2.Controls.Add(Me.Pick4_2)
        Me.TabDebtor2.Controls.Add(Me.Pick5_2)
        Me.TabDebtor2.Controls.Add(Me.Pick6_2)
        Me.TabDebtor2.Controls.Add(Me.Pick7_2)
        Me.TabDebtor2.Controls.Add(Me.Pick8_2)
        Me.TabDebtor2.Controls.Add(Me.Pick10_2)
        Me.TabDebtor2.Controls.Add(Me.Pick12_2)
        Me.TabDebtor2.Controls.Add(Me.Pick9_2)
        Me.TabDebtor2.Controls.Add(Me.Pick11_2)
        Me.TabDebtor2.Controls.Add(Me.Pick14_2)
        Me.TabDebtor2.Controls.Add(Me.Pick13_2)
        Me.TabDebtor2.Controls.Add(Me.Pick15_2)
        Me.TabDebtor2.Controls.Add(Me.cmdScore2)
        Me.TabDebtor2.Controls.Add(Me.PickerDebtorAddress2)
        Me.TabDebtor2.Controls.Add(Me.PickerPhone22)
        Me.TabDebtor2.Controls.Add(Me.PickerPhone12)
        Me.TabDebtor2.Controls.Add(Me.chkUpLowD2)
        Me.TabDebtor2.Controls.Add(Me.cmdSpellCheck2)
        Me.TabDebtor2.Controls.Add(Me.txtNewNotes2)
        Me.TabDebtor2.Controls.Add(Me.cmdSubmit2)
        Me.TabDebtor2.Controls.Add(Me.chkSkipStatement2)
        Me.TabDebtor2.Controls.Add(Me.cmdCopy2)
        Me.TabDebtor2.Controls.Add(Me.cmdDial12)
        Me.TabDebtor2.Controls.Add(Me.cmdDial22)
        Me.TabDebtor2.Controls.Add(Me.txtD_Name4Court2)
        Me.TabDebtor2.Controls.Add(Me.chkNoDoPOESearches2)
        Me.TabDebtor2.Controls.Add(Me.chkNoDoBankSearches2)
        Me.TabCreditor.Name = "TabCreditor"
        Me.TabCreditor.Text = " Creditors "
        Me.TabCreditor.AutoScroll = True
        Me.TabCreditor.Controls.Add(Me.pnlC1)
        Me.TabCreditor.Controls.Add(Me.cboInActiveCreditor1)
        Me.TabCreditor.Controls.Add(Me.cboActiveCreditor1)
        Me.TabCreditor.Controls.Add(Me.Label166)
        Me.TabCreditor.Controls.Add(Me.Label167)
        Me.TabCreditor.Controls.Add(Me.Label168)
        Me.TabCreditor.Controls.Add(Me.Label169)
        Me.TabCreditor.Controls.Add(Me.Label170)
        Me.TabCreditor.Controls.Add(Me.Label171)
        Me.TabCreditor.Controls.Add(Me.Label183)
        Me.TabCreditor.Controls.Add(Me.Label185)
        Me.TabCreditor.Controls.Add(Me.Label186)
        Me.TabCreditor.Controls.Add(Me.Label187)
        Me.TabCreditor.Controls.Add(Me.Label188)
        Me.TabCreditor.Controls.Add(Me.Label189)
        Me.TabCreditor.Controls.Add(Me.Label190)
        Me.TabCreditor.Controls.Add(Me.Label191)
        Me.TabCreditor.Controls.Add(Me.Label193)
        Me.TabCreditor.Controls.Add(Me.Label194)
        Me.TabCreditor.Controls.Add(Me.Label195)
        Me.TabCreditor.Controls.Add(Me.Label198)
        Me.TabCreditor.Controls.Add(Me.Label199)
        Me.TabCreditor.Controls.Add(Me.Label200)
        Me.TabCreditor.Controls.Add(Me.Label201)
        Me.TabCreditor.Controls.Add(Me.Label202)
        Me.TabCreditor.Controls.Add(Me.Line47)
        Me.TabCreditor.Controls.Add(Me.Line49)
        Me.TabCreditor.Controls.Add(Me.Line50)
        Me.TabCreditor.Controls.Add(Me.cmdLockUnlockCreditor1)
        Me.TabCreditor.Controls.Add(Me.txtC_PrimaryAddress21)
        Me.TabCreditor.Controls.Add(Me.txtC_PrimaryAddress11)
        Me.TabCreditor.Controls.Add(Me.txtC_PrimaryState1)
        Me.TabCreditor.Controls.Add(Me.txtC_PrimaryCity1)
        Me.TabCreditor.Controls.Add(Me.txtC_PrimaryPhone11)
        Me.TabCreditor.Controls.Add(Me.txtC_PrimaryPhone21)
        Me.TabCreditor.Controls.Add(Me.txtC_PrimaryZip1)
        Me.TabCreditor.Controls.Add(Me.txtC_PrimarySSN1)
        Me.TabCreditor.Controls.Add(Me.txtC_PrimaryMailname21)
        Me.TabCreditor.Controls.Add(Me.txtC_CreditorsIDName1)
        Me.TabCreditor.Controls.Add(Me.txtC_PrimaryLastName1)
        Me.TabCreditor.Controls.Add(Me.txtC_PrimaryFirstName1)
        Me.TabCreditor.Controls.Add(Me.txtC_PrimaryDOB1)
        Me.TabCreditor.Controls.Add(Me.txtC_PrimaryMailname11)
        Me.TabCreditor.Controls.Add(Me.txtC_PrimaryEmail1)
        Me.TabCreditor.Controls.Add(Me.txtCreditorID1)
        Me.TabCreditor.Controls.Add(Me.txtNoteToSelf)
        Me.TabCreditor.Controls.Add(Me.lblOwedCreditor1)
        Me.TabCreditor.Controls.Add(Me.txtCreditorsIDName1)
        Me.TabCreditor.Controls.Add(Me.tbcControl3)
        Me.TabCreditor.Controls.Add(Me.chkCreditorMarked1)
        Me.TabCreditor.Controls.Add(Me.chkActiveCreditor1)
        Me.TabCreditor.Controls.Add(Me.GroupBox2)
        Me.TabCreditor.Controls.Add(Me.cmdLockUnlockCreditor2)
        Me.TabCreditor.Controls.Add(Me.cboInActiveCreditor2)
        Me.TabCreditor.Controls.Add(Me.cboActiveCreditor2)
        Me.TabCreditor.Controls.Add(Me.Label159)
        Me.TabCreditor.Controls.Add(Me.Label160)
        Me.TabCreditor.Controls.Add(Me.Label172)
        Me.TabCreditor.Controls.Add(Me.Line586)
        Me.TabCreditor.Controls.Add(Me.Label587)
        Me.TabCreditor.Controls.Add(Me.Label588)
        Me.TabCreditor.Controls.Add(Me.txtCreditorOther1)
        Me.TabCreditor.Controls.Add(Me.Label180)
        Me.TabCreditor.Controls.Add(Me.lblOwedCreditor2)
        Me.TabCreditor.Controls.Add(Me.Label197)
        Me.TabCreditor.Controls.Add(Me.Label196)
        Me.TabCreditor.Controls.Add(Me.cmdRemoveCreditor1)
        Me.TabCreditor.Controls.Add(Me.lblOwedCreditor3)
        Me.TabCreditor.Controls.Add(Me.lblAmountC)
        Me.TabCreditor.Controls.Add(Me.lblDateC)
        Me.TabCreditor.Controls.Add(Me.lblClientNotesHeader)
        Me.TabCreditor.Controls.Add(Me.chkUpLowC1)
        Me.TabCreditor.Controls.Add(Me.cmdSpellCheck3)
        Me.TabCreditor.Controls.Add(Me.txtClientNotes)
        Me.TabCreditor.Controls.Add(Me.txtMemo)
        Me.TabCreditor.Controls.Add(Me.chkRestrict1)
        Me.TabCreditor.Controls.Add(Me.chkSaveClientNote)
        Me.TabCreditor.Controls.Add(Me.Label603)
        Me.TabCreditor.Controls.Add(Me.Label604)
        Me.TabCreditor.Controls.Add(Me.Label609)
        Me.TabCreditor.Controls.Add(Me.Label620)
        Me.TabCreditor.Controls.Add(Me.Label623)
        Me.TabCreditor.Controls.Add(Me.txtCompanyUser)
        Me.TabCreditor.Controls.Add(Me.TxtUserName)
        Me.TabCreditor.Controls.Add(Me.txtCPassword)
        Me.TabCreditor.Controls.Add(Me.cmdShowAllAccounts)
        Me.TabJudgment.Name = "TabJudgment"
        Me.TabJudgment.Text = "Judgment"
        Me.TabJudgment.AutoScroll = True
        Me.TabJudgment.Controls.Add(Me.Label204)
        Me.TabJudgment.Controls.Add(Me.Label205)
        Me.TabJudgment.Controls.Add(Me.Label206)
        Me.TabJudgment.Controls.Add(Me.Label207)
        Me.TabJudgment.Controls.Add(Me.Label208)
        Me.TabJudgment.Controls.Add(Me.Label209)
        Me.TabJudgment.Controls.Add(Me.Label211)
        Me.TabJudgment.Controls.Add(Me.Label212)
        Me.TabJudgment.Controls.Add(Me.Label213)
        Me.TabJudgment.Controls.Add(Me.lbl214)
        Me.TabJudgment.Controls.Add(Me.lbl215)
        Me.TabJudgment.Controls.Add(Me.lbl216)
        Me.TabJudgment.Controls.Add(Me.lbl217)
        Me.TabJudgment.Controls.Add(Me.lbl218)
        Me.TabJudgment.Controls.Add(Me.lbl219)
        Me.TabJudgment.Controls.Add(Me.Label220)
        Me.TabJudgment.Controls.Add(Me.Label222)
        Me.TabJudgment.Controls.Add(Me.Label223)
        Me.TabJudgment.Controls.Add(Me.Label225)
        Me.TabJudgment.Controls.Add(Me.Label226)
        Me.TabJudgment.Controls.Add(Me.Label227)
        Me.TabJudgment.Controls.Add(Me.Label231)
        Me.TabJudgment.Controls.Add(Me.Label232)
        Me.TabJudgment.Controls.Add(Me.Label233)
        Me.TabJudgment.Controls.Add(Me.Label234)
        Me.TabJudgment.Controls.Add(Me.Label235)
        Me.TabJudgment.Controls.Add(Me.Label236)
        Me.TabJudgment.Controls.Add(Me.Label237)
        Me.TabJudgment.Controls.Add(Me.Label238)
        Me.TabJudgment.Controls.Add(Me.Label239)
        Me.TabJudgment.Controls.Add(Me.lblAmountJ)
        Me.TabJudgment.Controls.Add(Me.lblDateJ)
        Me.TabJudgment.Controls.Add(Me.lblInterestStart)
        Me.TabJudgment.Controls.Add(Me.lblCreditorFees)
        Me.TabJudgment.Controls.Add(Me.Label244)
        Me.TabJudgment.Controls.Add(Me.txtInterestDate)
        Me.TabJudgment.Controls.Add(Me.txtOJCFees)
        Me.TabJudgment.Controls.Add(Me.txtCourtCost)
        Me.TabJudgment.Controls.Add(Me.txtCountyPostfix)
        Me.TabJudgment.Controls.Add(Me.txtState)
        Me.TabJudgment.Controls.Add(Me.txtCountyPrefix)
        Me.TabJudgment.Controls.Add(Me.txtAPR)
        Me.TabJudgment.Controls.Add(Me.txtCollected)
        Me.TabJudgment.Controls.Add(Me.txtJCAgreementName)
        Me.TabJudgment.Controls.Add(Me.txtJDAgreementName)
        Me.TabJudgment.Controls.Add(Me.txtSatisfiedDate)
        Me.TabJudgment.Controls.Add(Me.txtAgreementExpires)
        Me.TabJudgment.Controls.Add(Me.txtAgreementReceived)
        Me.TabJudgment.Controls.Add(Me.txtFollowUp2)
        Me.TabJudgment.Controls.Add(Me.txtFollowUp1)
        Me.TabJudgment.Controls.Add(Me.txtAgreementSent)
        Me.TabJudgment.Controls.Add(Me.txtSOL)
        Me.TabJudgment.Controls.Add(Me.txtMy_Fee)
        Me.TabJudgment.Controls.Add(Me.txtJC_Fee)
        Me.TabJudgment.Controls.Add(Me.txtAttorneyAddress)
        Me.TabJudgment.Controls.Add(Me.txtAttorney)
        Me.TabJudgment.Controls.Add(Me.txtAwardDate)
        Me.TabJudgment.Controls.Add(Me.txtAmount)
        Me.TabJudgment.Controls.Add(Me.chkActiveExecution)
        Me.TabJudgment.Controls.Add(Me.Label246)
        Me.TabJudgment.Controls.Add(Me.txtCourtOrderedPayment)
        Me.TabJudgment.Controls.Add(Me.chkMarked)
        Me.TabJudgment.Controls.Add(Me.txtJudgmentCreditor1ID)
        Me.TabJudgment.Controls.Add(Me.Label253)
        Me.TabJudgment.Controls.Add(Me.lblTotal)
        Me.TabJudgment.Controls.Add(Me.lblOwedtoCreditor)
        Me.TabJudgment.Controls.Add(Me.lblOwedRecoveryFees1)
        Me.TabJudgment.Controls.Add(Me.lblStillOwedRecoveryFees)
        Me.TabJudgment.Controls.Add(Me.lblHeaderOwed)
        Me.TabJudgment.Controls.Add(Me.lblOwedCourtCosts2)
        Me.TabJudgment.Controls.Add(Me.lblOwedCreditorFees2)
        Me.TabJudgment.Controls.Add(Me.lblOwedRecoveryFees2)
        Me.TabJudgment.Controls.Add(Me.lblPaymentsReceivedPrior)
        Me.TabJudgment.Controls.Add(Me.lblPercentCreditorFees)
        Me.TabJudgment.Controls.Add(Me.lblPercentPrincipal)
        Me.TabJudgment.Controls.Add(Me.lblPercentCourtCosts)
        Me.TabJudgment.Controls.Add(Me.lblInterestOwed)
        Me.TabJudgment.Controls.Add(Me.lblPrincipalOwed)
        Me.TabJudgment.Controls.Add(Me.lblInterestPaidThrough)
        Me.TabJudgment.Controls.Add(Me.lblBalance)
        Me.TabJudgment.Controls.Add(Me.lblPerDiem)
        Me.TabJudgment.Controls.Add(Me.Label440)
        Me.TabJudgment.Controls.Add(Me.Label441)
        Me.TabJudgment.Controls.Add(Me.Label442)
        Me.TabJudgment.Controls.Add(Me.Label443)
        Me.TabJudgment.Controls.Add(Me.Label444)
        Me.TabJudgment.Controls.Add(Me.Label445)
        Me.TabJudgment.Controls.Add(Me.Label446)
        Me.TabJudgment.Controls.Add(Me.Label447)
        Me.TabJudgment.Controls.Add(Me.Label448)
        Me.TabJudgment.Controls.Add(Me.Label449)
        Me.TabJudgment.Controls.Add(Me.Label450)
        Me.TabJudgment.Controls.Add(Me.Label451)
        Me.TabJudgment.Controls.Add(Me.Label452)
        Me.TabJudgment.Controls.Add(Me.Label453)
        Me.TabJudgment.Controls.Add(Me.Label454)
        Me.TabJudgment.Controls.Add(Me.Label455)
        Me.TabJudgment.Controls.Add(Me.Label456)
        Me.TabJudgment.Controls.Add(Me.Label457)
        Me.TabJudgment.Controls.Add(Me.Label275)
        Me.TabJudgment.Controls.Add(Me.Label437)
        Me.TabJudgment.Controls.Add(Me.chkActivePayments)
        Me.TabJudgment.Controls.Add(Me.txtCaseNumber)
        Me.TabJudgment.Controls.Add(Me.Label50)
        Me.TabJudgment.Controls.Add(Me.Label248)
        Me.TabJudgment.Controls.Add(Me.Label56)
        Me.TabJudgment.Controls.Add(Me.Label439)
        Me.TabJudgment.Controls.Add(Me.Label436)
        Me.TabJudgment.Controls.Add(Me.Label458)
        Me.TabJudgment.Controls.Add(Me.Label460)
        Me.TabJudgment.Controls.Add(Me.txtAttorneyPhone)
        Me.TabJudgment.Controls.Add(Me.Label463)
        Me.TabJudgment.Controls.Add(Me.lblOwedCourtCosts1)
        Me.TabJudgment.Controls.Add(Me.Label461)
        Me.TabJudgment.Controls.Add(Me.lblOwedCreditorFees1)
        Me.TabJudgment.Controls.Add(Me.Label464)
        Me.TabJudgment.Controls.Add(Me.Label462)
        Me.TabJudgment.Controls.Add(Me.lblAdjustedTotalExpenses)
        Me.TabJudgment.Controls.Add(Me.chkCollectionFee)
        Me.TabJudgment.Controls.Add(Me.Label465)
        Me.TabJudgment.Controls.Add(Me.lblAdjustedOwed)
        Me.TabJudgment.Controls.Add(Me.Label466)
        Me.TabJudgment.Controls.Add(Me.Label467)
        Me.TabJudgment.Controls.Add(Me.Label468)
        Me.TabJudgment.Controls.Add(Me.Label469)
        Me.TabJudgment.Controls.Add(Me.Label470)
        Me.TabJudgment.Controls.Add(Me.Label471)
        Me.TabJudgment.Controls.Add(Me.Label472)
        Me.TabJudgment.Controls.Add(Me.Label473)
        Me.TabJudgment.Controls.Add(Me.txtClosedDate)
        Me.TabJudgment.Controls.Add(Me.lbl551)
        Me.TabJudgment.Controls.Add(Me.lbl552)
        Me.TabJudgment.Controls.Add(Me.txtSOLDate)
        Me.TabJudgment.Controls.Add(Me.Label555)
        Me.TabJudgment.Controls.Add(Me.Label556)
        Me.TabJudgment.Controls.Add(Me.Label557)
        Me.TabJudgment.Controls.Add(Me.lblTotalJCFees)
        Me.TabJudgment.Controls.Add(Me.lblTotalRecoveryFees)
        Me.TabJudgment.Controls.Add(Me.lblTotalRebates)
        Me.TabJudgment.Controls.Add(Me.lblTotalPayments)
        Me.TabJudgment.Controls.Add(Me.Label558)
        Me.TabJudgment.Controls.Add(Me.lblTotalInterest)
        Me.TabJudgment.Controls.Add(Me.lblTotalPrinInt)
        Me.TabJudgment.Controls.Add(Me.lblTotalCourtCosts)
        Me.TabJudgment.Controls.Add(Me.lblInterestSince5)
        Me.TabJudgment.Controls.Add(Me.txtReasonForClose)
        Me.TabJudgment.Controls.Add(Me.txtSOLStartDate)
        Me.TabJudgment.Controls.Add(Me.lbl574)
        Me.TabJudgment.Controls.Add(Me.Label575)
        Me.TabJudgment.Controls.Add(Me.Panel1)
        Me.TabJudgment.Controls.Add(Me.Label585)
        Me.TabJudgment.Controls.Add(Me.Label589)
        Me.TabJudgment.Controls.Add(Me.lblSettleHeader1)
        Me.TabJudgment.Controls.Add(Me.cboStateName)
        Me.TabJudgment.Controls.Add(Me.Label591)
        Me.TabJudgment.Controls.Add(Me.Label158)
        Me.TabJudgment.Controls.Add(Me.Label147)
        Me.TabJudgment.Controls.Add(Me.Label87)
        Me.TabJudgment.Controls.Add(Me.Label263)
        Me.TabJudgment.Controls.Add(Me.Label259)
        Me.TabJudgment.Controls.Add(Me.Label20)
        Me.TabJudgment.Controls.Add(Me.Label19)
        Me.TabJudgment.Controls.Add(Me.Label593)
        Me.TabJudgment.Controls.Add(Me.txtCourtAddress)
        Me.TabJudgment.Controls.Add(Me.Label256)
        Me.TabJudgment.Controls.Add(Me.DateTimePicker4)
        Me.TabJudgment.Controls.Add(Me.DateTimePicker10)
        Me.TabJudgment.Controls.Add(Me.DateTimePicker9)
        Me.TabJudgment.Controls.Add(Me.DateTimePicker8)
        Me.TabJudgment.Controls.Add(Me.DateTimePicker7)
        Me.TabJudgment.Controls.Add(Me.DateTimePicker6)
        Me.TabJudgment.Controls.Add(Me.DateTimePicker5)
        Me.TabJudgment.Controls.Add(Me.DateTimePicker1)
        Me.TabJudgment.Controls.Add(Me.DateTimePicker3)
        Me.TabJudgment.Controls.Add(Me.DateTimePicker2)
        Me.TabJudgment.Controls.Add(Me.Label605)
        Me.TabJudgment.Controls.Add(Me.DateTimePicker13)
        Me.TabJudgment.Controls.Add(Me.DateTimePicker14)
        Me.TabJudgment.Controls.Add(Me.txtSettlement)
        Me.TabJudgment.Controls.Add(Me.Label240)
        Me.TabJudgment.Controls.Add(Me.Label242)
        Me.TabJudgment.Controls.Add(Me.lbl241)
        Me.TabJudgment.Controls.Add(Me.cboJudgeType)
        Me.TabJudgment.Controls.Add(Me.Label619)
        Me.TabJudgment.Controls.Add(Me.lbl620)
        Me.TabJudgment.Controls.Add(Me.Label249)
        Me.TabJudgment.Controls.Add(Me.Label250)
        Me.TabJudgment.Controls.Add(Me.Label594)
        Me.TabJudgment.Controls.Add(Me.Label592)
        Me.TabJudgment.Controls.Add(Me.Label590)
        Me.TabJudgment.Controls.Add(Me.Label596)
        Me.TabJudgment.Controls.Add(Me.Label643)
        Me.TabJudgment.Controls.Add(Me.Label644)
        Me.TabJudgment.Controls.Add(Me.Label645)
        Me.TabJudgment.Controls.Add(Me.Label646)
        Me.TabJudgment.Controls.Add(Me.Label647)
        Me.TabJudgment.Controls.Add(Me.Label648)
        Me.TabJudgment.Controls.Add(Me.Label649)
        Me.TabJudgment.Controls.Add(Me.Label650)
        Me.TabJudgment.Controls.Add(Me.Label651)
        Me.TabJudgment.Controls.Add(Me.Label652)
        Me.TabJudgment.Controls.Add(Me.Label653)
        Me.TabJudgment.Controls.Add(Me.Label654)
        Me.TabJudgment.Controls.Add(Me.Label655)
        Me.TabJudgment.Controls.Add(Me.Label656)
        Me.TabJudgment.Controls.Add(Me.Label657)
        Me.TabJudgment.Controls.Add(Me.Label658)
        Me.TabJudgment.Controls.Add(Me.Label659)
        Me.TabJudgment.Controls.Add(Me.Label660)
        Me.TabJudgment.Controls.Add(Me.Label661)
        Me.TabJudgment.Controls.Add(Me.Label662)
        Me.TabJudgment.Controls.Add(Me.Label663)
        Me.TabJudgment.Controls.Add(Me.Label664)
        Me.TabJudgment.Controls.Add(Me.Label665)
        Me.TabJudgment.Controls.Add(Me.Label666)
        Me.TabJudgment.Controls.Add(Me.Label667)
        Me.TabJudgment.Controls.Add(Me.Label668)
        Me.TabJudgment.Controls.Add(Me.Label669)
        Me.TabJudgment.Controls.Add(Me.Label670)
        Me.TabJudgment.Controls.Add(Me.Label671)
        Me.TabJudgment.Controls.Add(Me.Label672)
        Me.TabJudgment.Controls.Add(Me.Label673)
        Me.TabJudgment.Controls.Add(Me.Label674)
        Me.TabJudgment.Controls.Add(Me.Label675)
        Me.TabJudgment.Controls.Add(Me.Label676)
        Me.TabJudgment.Controls.Add(Me.Label678)
        Me.TabJudgment.Controls.Add(Me.lblInterestPaid2Date)
        Me.TabJudgment.Controls.Add(Me.Label686)
        Me.TabJudgment.Controls.Add(Me.lblAdjCostsFeesExpenses)
        Me.TabJudgment.Controls.Add(Me.Label688)
        Me.TabJudgment.Controls.Add(Me.lblCostsFeesExpenses)
        Me.TabJudgment.Controls.Add(Me.Label682)
        Me.TabJudgment.Controls.Add(Me.lblAdjOwedCostsFeesExpenses)
        Me.TabJudgment.Controls.Add(Me.Label684)
        Me.TabJudgment.Controls.Add(Me.lblOwedCostsFeesExpenses)
        Me.TabJudgment.Controls.Add(Me.Label683)
        Me.TabJudgment.Controls.Add(Me.lblAdjCostsExpenses)
        Me.TabJudgment.Controls.Add(Me.Label687)
        Me.TabJudgment.Controls.Add(Me.lblCostsExpenses)
        Me.TabJudgment.Controls.Add(Me.Label685)
        Me.TabJudgment.Controls.Add(Me.lblAdjOwedCostsExpenses)
        Me.TabJudgment.Controls.Add(Me.Label690)
        Me.TabJudgment.Controls.Add(Me.lblOwedCostsExpenses)
        Me.TabJudgment.Controls.Add(Me.Label689)
        Me.TabJudgment.Controls.Add(Me.lblAdjPaidCostsExpenses)
        Me.TabJudgment.Controls.Add(Me.lblPaidCostsExpenses)
        Me.TabJudgment.Controls.Add(Me.lblAdjPaidCostsFeesExpenses)
        Me.TabJudgment.Controls.Add(Me.lblPaidCostsFeesExpenses)
        Me.TabJudgment.Controls.Add(Me.cboCounty)
        Me.TabJudgment.Controls.Add(Me.cboCourt)
        Me.TabJudgment.Controls.Add(Me.txtCounty)
        Me.TabJudgment.Controls.Add(Me.Label165)
        Me.TabJudgment.Controls.Add(Me.chkShowCause)
        Me.TabJudgment.Controls.Add(Me.Label637)
        Me.TabJudgment.Controls.Add(Me.Label419)
        Me.TabJudgment.Controls.Add(Me.txtAttorneyDate)
        Me.TabJudgment.Controls.Add(Me.Label572)
        Me.TabJudgment.Controls.Add(Me.PickAttorneyDate)
        Me.TabJudgment.Controls.Add(Me.Label271)
        Me.TabJudgment.Controls.Add(Me.chkGarnDoSearch)
        Me.TabJudgment.Controls.Add(Me.Label97)
        Me.TabJudgment.Controls.Add(Me.lblPrincipalPaid2Date)
        Me.TabJudgment.Controls.Add(Me.Label693)
        Me.TabJudgment.Controls.Add(Me.Label694)
        Me.TabJudgment.Controls.Add(Me.chkAddFees)
        Me.TabJudgment.Controls.Add(Me.txtServeDate)
        Me.TabJudgment.Controls.Add(Me.Label695)
        Me.TabJudgment.Controls.Add(Me.PickServeDate)
        Me.TabJudgment.Controls.Add(Me.chkAnswerReceived)
        Me.TabJudgment.Controls.Add(Me.Label625)
        Me.TabJudgment.Controls.Add(Me.Label174)
        Me.TabJudgment.Controls.Add(Me.lblOriginalAmount)
        Me.TabJudgment.Controls.Add(Me.lblOriginalPreInterest)
        Me.TabJudgment.Controls.Add(Me.Label267)
        Me.TabJudgment.Controls.Add(Me.Label276)
        Me.TabJudgment.Controls.Add(Me.Label379)
        Me.TabJudgment.Controls.Add(Me.Label378)
        Me.TabJudgment.Controls.Add(Me.Label376)
        Me.TabJudgment.Controls.Add(Me.lblInterestSince1)
        Me.TabJudgment.Controls.Add(Me.lblInterestSince2)
        Me.TabJudgment.Controls.Add(Me.lblInterestSince3)
        Me.TabJudgment.Controls.Add(Me.lblInterestSince4)
        Me.TabPayments.Name = "TabPayments"
        Me.TabPayments.Text = "Payments"
        Me.TabPayments.AutoScroll = True
        Me.TabPayments.Controls.Add(Me.tbcControl4)
        Me.chkDead_End1.Location = New System.Drawing.Point(4, 409)
        Me.chkDead_End1.Name = "chkDead_End1"
        Me.chkDead_End1.Size = New System.Drawing.Size(150, 20)
        Me.chkDead_End1.Text = "Dead End 1"
        Me.txtD_SPOUSE_DL1.Location = New System.Drawing.Point(160, 409)
        Me.txtD_SPOUSE_DL1.Name = "txtD_SPOUSE_DL1"
        Me.txtD_SPOUSE_DL1.Size = New System.Drawing.Size(150, 20)
        Me.txtD_SPOUSE_DL_STATE1.Location = New System.Drawing.Point(316, 409)
        Me.txtD_SPOUSE_DL_STATE1.Name = "txtD_SPOUSE_DL_STATE1"
        Me.txtD_SPOUSE_DL_STATE1.Size = New System.Drawing.Size(150, 20)
        Me.chkSSI1.Location = New System.Drawing.Point(472, 409)
        Me.chkSSI1.Name = "chkSSI1"
        Me.chkSSI1.Size = New System.Drawing.Size(150, 20)
        Me.chkSSI1.Text = "SSI 1"
        Me.chkSkiptrace_Needed1.Location = New System.Drawing.Point(628, 409)
        Me.chkSkiptrace_Needed1.Name = "chkSkiptrace_Needed1"
        Me.chkSkiptrace_Needed1.Size = New System.Drawing.Size(150, 20)
        Me.chkSkiptrace_Needed1.Text = "Skiptrace Needed 1"
        Me.chkSearch03_Needed1.Location = New System.Drawing.Point(784, 409)
        Me.chkSearch03_Needed1.Name = "chkSearch03_Needed1"
        Me.chkSearch03_Needed1.Size = New System.Drawing.Size(150, 20)
        Me.chkSearch03_Needed1.Text = "Search 03 Needed 1"
        Me.chkSearch05_Needed1.Location = New System.Drawing.Point(4, 434)
        Me.chkSearch05_Needed1.Name = "chkSearch05_Needed1"
        Me.chkSearch05_Needed1.Size = New System.Drawing.Size(150, 20)
        Me.chkSearch05_Needed1.Text = "Search 05 Needed 1"
        Me.chkSearch07_Needed1.Location = New System.Drawing.Point(160, 434)
        Me.chkSearch07_Needed1.Name = "chkSearch07_Needed1"
        Me.chkSearch07_Needed1.Size = New System.Drawing.Size(150, 20)
        Me.chkSearch07_Needed1.Text = "Search 07 Needed 1"
        Me.chkSearch09_Needed1.Location = New System.Drawing.Point(316, 434)
        Me.chkSearch09_Needed1.Name = "chkSearch09_Needed1"
        Me.chkSearch09_Needed1.Size = New System.Drawing.Size(150, 20)
        Me.chkSearch09_Needed1.Text = "Search 09 Needed 1"
        Me.chkSearch11_Needed1.Location = New System.Drawing.Point(472, 434)
        Me.chkSearch11_Needed1.Name = "chkSearch11_Needed1"
        Me.chkSearch11_Needed1.Size = New System.Drawing.Size(150, 20)
        Me.chkSearch11_Needed1.Text = "Search 11 Needed 1"
        Me.chkSearch13_Needed1.Location = New System.Drawing.Point(628, 434)
        Me.chkSearch13_Needed1.Name = "chkSearch13_Needed1"
        Me.chkSearch13_Needed1.Size = New System.Drawing.Size(150, 20)
        Me.chkSearch13_Needed1.Text = "Search 13 Needed 1"
        Me.chkSearch02_Needed1.Location = New System.Drawing.Point(784, 434)
        Me.chkSearch02_Needed1.Name = "chkSearch02_Needed1"
        Me.chkSearch02_Needed1.Size = New System.Drawing.Size(150, 20)
        Me.chkSearch02_Needed1.Text = "Search 02 Needed 1"
        Me.chkSearch04_Needed1.Location = New System.Drawing.Point(4, 459)
        Me.chkSearch04_Needed1.Name = "chkSearch04_Needed1"
        Me.chkSearch04_Needed1.Size = New System.Drawing.Size(150, 20)
        Me.chkSearch04_Needed1.Text = "Search 04 Needed 1"
        Me.chkSearch06_Needed1.Location = New System.Drawing.Point(160, 459)
        Me.chkSearch06_Needed1.Name = "chkSearch06_Needed1"
        Me.chkSearch06_Needed1.Size = New System.Drawing.Size(150, 20)
        Me.chkSearch06_Needed1.Text = "Search 06 Needed 1"
        Me.chkSearch08_Needed1.Location = New System.Drawing.Point(316, 459)
        Me.chkSearch08_Needed1.Name = "chkSearch08_Needed1"
        Me.chkSearch08_Needed1.Size = New System.Drawing.Size(150, 20)
        Me.chkSearch08_Needed1.Text = "Search 08 Needed 1"
        Me.chkSearch10_Needed1.Location = New System.Drawing.Point(472, 459)
        Me.chkSearch10_Needed1.Name = "chkSearch10_Needed1"
        Me.chkSearch10_Needed1.Size = New System.Drawing.Size(150, 20)
        Me.chkSearch10_Needed1.Text = "Search 10 Needed 1"
        Me.chkSearch12_Needed1.Location = New System.Drawing.Point(628, 459)
        Me.chkSearch12_Needed1.Name = "chkSearch12_Needed1"
        Me.chkSearch12_Needed1.Size = New System.Drawing.Size(150, 20)
        Me.chkSearch12_Needed1.Text = "Search 12 Needed 1"
        Me.chkSearch14_Needed1.Location = New System.Drawing.Point(784, 459)
        Me.chkSearch14_Needed1.Name = "chkSearch14_Needed1"
        Me.chkSearch14_Needed1.Size = New System.Drawing.Size(150, 20)
        Me.chkSearch14_Needed1.Text = "Search 14 Needed 1"
        Me.chkSearch15_Needed1.Location = New System.Drawing.Point(4, 484)
        Me.chkSearch15_Needed1.Name = "chkSearch15_Needed1"
        Me.chkSearch15_Needed1.Size = New System.Drawing.Size(150, 20)
        Me.chkSearch15_Needed1.Text = "Search 15 Needed 1"
        Me.chkVerifiedAddress1.Location = New System.Drawing.Point(160, 484)
        Me.chkVerifiedAddress1.Name = "chkVerifiedAddress1"
        Me.chkVerifiedAddress1.Size = New System.Drawing.Size(150, 20)
        Me.chkVerifiedAddress1.Text = "Verified Address 1"
        Me.lblLine03.Location = New System.Drawing.Point(316, 484)
        Me.lblLine03.Name = "lblLine03"
        Me.lblLine03.Size = New System.Drawing.Size(150, 20)
        Me.lblLine03.Text = "Line 03"
        Me.lblLine02.Location = New System.Drawing.Point(472, 484)
        Me.lblLine02.Name = "lblLine02"
        Me.lblLine02.Size = New System.Drawing.Size(150, 20)
        Me.lblLine02.Text = "Line 02"
        Me.lblDebtorForm40.Location = New System.Drawing.Point(628, 484)
        Me.lblDebtorForm40.Name = "lblDebtorForm40"
        Me.lblDebtorForm40.Size = New System.Drawing.Size(150, 20)
        Me.lblDebtorForm40.Text = "Debtor Form 40"
        Me.lblDebtorForm39.Location = New System.Drawing.Point(784, 484)
        Me.lblDebtorForm39.Name = "lblDebtorForm39"
        Me.lblDebtorForm39.Size = New System.Drawing.Size(150, 20)
        Me.lblDebtorForm39.Text = "Debtor Form 39"
        Me.lblDebtorForm31.Location = New System.Drawing.Point(4, 509)
        Me.lblDebtorForm31.Name = "lblDebtorForm31"
        Me.lblDebtorForm31.Size = New System.Drawing.Size(150, 20)
        Me.lblDebtorForm31.Text = "Debtor Form 31"
        Me.lblDebtorForm32.Location = New System.Drawing.Point(160, 509)
        Me.lblDebtorForm32.Name = "lblDebtorForm32"
        Me.lblDebtorForm32.Size = New System.Drawing.Size(150, 20)
        Me.lblDebtorForm32.Text = "Debtor Form 32"
        Me.lblDebtorForm34.Location = New System.Drawing.Point(316, 509)
        Me.lblDebtorForm34.Name = "lblDebtorForm34"
        Me.lblDebtorForm34.Size = New System.Drawing.Size(150, 20)
        Me.lblDebtorForm34.Text = "Debtor Form 34"
        Me.lblDebtorForm38.Location = New System.Drawing.Point(472, 509)
        Me.lblDebtorForm38.Name = "lblDebtorForm38"
        Me.lblDebtorForm38.Size = New System.Drawing.Size(150, 20)
        Me.lblDebtorForm38.Text = "Debtor Form 38"
        Me.lblDebtorForm36.Location = New System.Drawing.Point(628, 509)
        Me.lblDebtorForm36.Name = "lblDebtorForm36"
        Me.lblDebtorForm36.Size = New System.Drawing.Size(150, 20)
        Me.lblDebtorForm36.Text = "Debtor Form 36"
        Me.lblDebtorForm37.Location = New System.Drawing.Point(784, 509)
        Me.lblDebtorForm37.Name = "lblDebtorForm37"
        Me.lblDebtorForm37.Size = New System.Drawing.Size(150, 20)
        Me.lblDebtorForm37.Text = "Debtor Form 37"
        Me.lblDebtorForm33.Location = New System.Drawing.Point(4, 534)
        Me.lblDebtorForm33.Name = "lblDebtorForm33"
        Me.lblDebtorForm33.Size = New System.Drawing.Size(150, 20)
        Me.lblDebtorForm33.Text = "Debtor Form 33"
        Me.lblDebtorForm35.Location = New System.Drawing.Point(160, 534)
        Me.lblDebtorForm35.Name = "lblDebtorForm35"
        Me.lblDebtorForm35.Size = New System.Drawing.Size(150, 20)
        Me.lblDebtorForm35.Text = "Debtor Form 35"
        Me.lblDebtorForm22.Location = New System.Drawing.Point(316, 534)
        Me.lblDebtorForm22.Name = "lblDebtorForm22"
        Me.lblDebtorForm22.Size = New System.Drawing.Size(150, 20)
        Me.lblDebtorForm22.Text = "Debtor Form 22"
        Me.lblDebtorForm21.Location = New System.Drawing.Point(472, 534)
        Me.lblDebtorForm21.Name = "lblDebtorForm21"
        Me.lblDebtorForm21.Size = New System.Drawing.Size(150, 20)
        Me.lblDebtorForm21.Text = "Debtor Form 21"
        Me.lblDebtorForm20.Location = New System.Drawing.Point(628, 534)
        Me.lblDebtorForm20.Name = "lblDebtorForm20"
        Me.lblDebtorForm20.Size = New System.Drawing.Size(150, 20)
        Me.lblDebtorForm20.Text = "Debtor Form 20"
        Me.lblDebtorForm19.Location = New System.Drawing.Point(784, 534)
        Me.lblDebtorForm19.Name = "lblDebtorForm19"
        Me.lblDebtorForm19.Size = New System.Drawing.Size(150, 20)
        Me.lblDebtorForm19.Text = "Debtor Form 19"
        Me.lblDebtorForm18.Location = New System.Drawing.Point(4, 559)
        Me.lblDebtorForm18.Name = "lblDebtorForm18"
        Me.lblDebtorForm18.Size = New System.Drawing.Size(150, 20)
        Me.lblDebtorForm18.Text = "Debtor Form 18"
        Me.lblDebtorForm17.Location = New System.Drawing.Point(160, 559)
        Me.lblDebtorForm17.Name = "lblDebtorForm17"
        Me.lblDebtorForm17.Size = New System.Drawing.Size(150, 20)
        Me.lblDebtorForm17.Text = "Debtor Form 17"
        Me.lblDebtorForm13.Location = New System.Drawing.Point(316, 559)
        Me.lblDebtorForm13.Name = "lblDebtorForm13"
        Me.lblDebtorForm13.Size = New System.Drawing.Size(150, 20)
        Me.lblDebtorForm13.Text = "Debtor Form 13"
        Me.lblDebtorForm12.Location = New System.Drawing.Point(472, 559)
        Me.lblDebtorForm12.Name = "lblDebtorForm12"
        Me.lblDebtorForm12.Size = New System.Drawing.Size(150, 20)
        Me.lblDebtorForm12.Text = "Debtor Form 12"
        Me.lblDebtorForm11.Location = New System.Drawing.Point(628, 559)
        Me.lblDebtorForm11.Name = "lblDebtorForm11"
        Me.lblDebtorForm11.Size = New System.Drawing.Size(150, 20)
        Me.lblDebtorForm11.Text = "Debtor Form 11"
        Me.lblDebtorForm10.Location = New System.Drawing.Point(784, 559)
        Me.lblDebtorForm10.Name = "lblDebtorForm10"
        Me.lblDebtorForm10.Size = New System.Drawing.Size(150, 20)
        Me.lblDebtorForm10.Text = "Debtor Form 10"
        Me.lblDebtorForm6.Location = New System.Drawing.Point(4, 584)
        Me.lblDebtorForm6.Name = "lblDebtorForm6"
        Me.lblDebtorForm6.Size = New System.Drawing.Size(150, 20)
        Me.lblDebtorForm6.Text = "Debtor Form 6"
        Me.lblDebtorForm5.Location = New System.Drawing.Point(160, 584)
        Me.lblDebtorForm5.Name = "lblDebtorForm5"
        Me.lblDebtorForm5.Size = New System.Drawing.Size(150, 20)
        Me.lblDebtorForm5.Text = "Debtor Form 5"
        Me.lblDebtorForm3.Location = New System.Drawing.Point(316, 584)
        Me.lblDebtorForm3.Name = "lblDebtorForm3"
        Me.lblDebtorForm3.Size = New System.Drawing.Size(150, 20)
        Me.lblDebtorForm3.Text = "Debtor Form 3"
        Me.lblDebtorForm2.Location = New System.Drawing.Point(472, 584)
        Me.lblDebtorForm2.Name = "lblDebtorForm2"
        Me.lblDebtorForm2.Size = New System.Drawing.Size(150, 20)
        Me.lblDebtorForm2.Text = "Debtor Form 2"
        Me.lblDebtorForm1.Location = New System.Drawing.Point(628, 584)
        Me.lblDebtorForm1.Name = "lblDebtorForm1"
        Me.lblDebtorForm1.Size = New System.Drawing.Size(150, 20)
        Me.lblDebtorForm1.Text = "Debtor Form 1"
        Me.txtSearch05_Date1.Location = New System.Drawing.Point(784, 584)
        Me.txtSearch05_Date1.Name = "txtSearch05_Date1"
        Me.txtSearch05_Date1.Size = New System.Drawing.Size(150, 20)
        Me.txtSearch06_Date1.Location = New System.Drawing.Point(4, 609)
        Me.txtSearch06_Date1.Name = "txtSearch06_Date1"
        Me.txtSearch06_Date1.Size = New System.Drawing.Size(150, 20)
        Me.txtSearch09_Date1.Location = New System.Drawing.Point(160, 609)
        Me.txtSearch09_Date1.Name = "txtSearch09_Date1"
        Me.txtSearch09_Date1.Size = New System.Drawing.Size(150, 20)
        Me.txtSearch08_Date1.Location = New System.Drawing.Point(316, 609)
        Me.txtSearch08_Date1.Name = "txtSearch08_Date1"
        Me.txtSearch08_Date1.Size = New System.Drawing.Size(150, 20)
        Me.txtSearch11_Date1.Location = New System.Drawing.Point(472, 609)
        Me.txtSearch11_Date1.Name = "txtSearch11_Date1"
        Me.txtSearch11_Date1.Size = New System.Drawing.Size(150, 20)
        Me.txtSearch12_Date1.Location = New System.Drawing.Point(628, 609)
        Me.txtSearch12_Date1.Name = "txtSearch12_Date1"
        Me.txtSearch12_Date1.Size = New System.Drawing.Size(150, 20)
        Me.txtSearch03_Date1.Location = New System.Drawing.Point(784, 609)
        Me.txtSearch03_Date1.Name = "txtSearch03_Date1"
        Me.txtSearch03_Date1.Size = New System.Drawing.Size(150, 20)
        Me.txtSearch13_Date1.Location = New System.Drawing.Point(4, 634)
        Me.txtSearch13_Date1.Name = "txtSearch13_Date1"
        Me.txtSearch13_Date1.Size = New System.Drawing.Size(150, 20)
        Me.txtSearch10_Date1.Location = New System.Drawing.Point(160, 634)
        Me.txtSearch10_Date1.Name = "txtSearch10_Date1"
        Me.txtSearch10_Date1.Size = New System.Drawing.Size(150, 20)
        Me.txtSearch14_Date1.Location = New System.Drawing.Point(316, 634)
        Me.txtSearch14_Date1.Name = "txtSearch14_Date1"
        Me.txtSearch14_Date1.Size = New System.Drawing.Size(150, 20)
        Me.txtSearch07_Date1.Location = New System.Drawing.Point(472, 634)
        Me.txtSearch07_Date1.Name = "txtSearch07_Date1"
        Me.txtSearch07_Date1.Size = New System.Drawing.Size(150, 20)
        Me.txtSearch04_Date1.Location = New System.Drawing.Point(628, 634)
        Me.txtSearch04_Date1.Name = "txtSearch04_Date1"
        Me.txtSearch04_Date1.Size = New System.Drawing.Size(150, 20)
        Me.txtSkiptrace_Date1.Location = New System.Drawing.Point(784, 634)
        Me.txtSkiptrace_Date1.Name = "txtSkiptrace_Date1"
        Me.txtSkiptrace_Date1.Size = New System.Drawing.Size(150, 20)
        Me.txtSearch15_Date1.Location = New System.Drawing.Point(4, 659)
        Me.txtSearch15_Date1.Name = "txtSearch15_Date1"
        Me.txtSearch15_Date1.Size = New System.Drawing.Size(150, 20)
        Me.txtD_LAST_NAME1.Location = New System.Drawing.Point(160, 659)
        Me.txtD_LAST_NAME1.Name = "txtD_LAST_NAME1"
        Me.txtD_LAST_NAME1.Size = New System.Drawing.Size(150, 20)
        Me.txtD_MAILNAME1.Location = New System.Drawing.Point(316, 659)
        Me.txtD_MAILNAME1.Name = "txtD_MAILNAME1"
        Me.txtD_MAILNAME1.Size = New System.Drawing.Size(150, 20)
        Me.txtD_GENDER1.Location = New System.Drawing.Point(472, 659)
        Me.txtD_GENDER1.Name = "txtD_GENDER1"
        Me.txtD_GENDER1.Size = New System.Drawing.Size(150, 20)
        Me.txtD_FIRST_NAME1.Location = New System.Drawing.Point(628, 659)
        Me.txtD_FIRST_NAME1.Name = "txtD_FIRST_NAME1"
        Me.txtD_FIRST_NAME1.Size = New System.Drawing.Size(150, 20)
        Me.txtAKA1.Location = New System.Drawing.Point(784, 659)
        Me.txtAKA1.Name = "txtAKA1"
        Me.txtAKA1.Size = New System.Drawing.Size(150, 20)
        Me.txtD_SPOUSE_NAME1.Location = New System.Drawing.Point(4, 684)
        Me.txtD_SPOUSE_NAME1.Name = "txtD_SPOUSE_NAME1"
        Me.txtD_SPOUSE_NAME1.Size = New System.Drawing.Size(150, 20)
        Me.txtD_SPOUSE_DOB1.Location = New System.Drawing.Point(160, 684)
        Me.txtD_SPOUSE_DOB1.Name = "txtD_SPOUSE_DOB1"
        Me.txtD_SPOUSE_DOB1.Size = New System.Drawing.Size(150, 20)
        Me.txtD_SPOUSE_SSN1.Location = New System.Drawing.Point(316, 684)
        Me.txtD_SPOUSE_SSN1.Name = "txtD_SPOUSE_SSN1"
        Me.txtD_SPOUSE_SSN1.Size = New System.Drawing.Size(150, 20)
        Me.txtD_DOB1.Location = New System.Drawing.Point(472, 684)
        Me.txtD_DOB1.Name = "txtD_DOB1"
        Me.txtD_DOB1.Size = New System.Drawing.Size(150, 20)
        Me.txtD_PHONE11.Location = New System.Drawing.Point(628, 684)
        Me.txtD_PHONE11.Name = "txtD_PHONE11"
        Me.txtD_PHONE11.Size = New System.Drawing.Size(150, 20)
        Me.txtPhone1Date1.Location = New System.Drawing.Point(784, 684)
        Me.txtPhone1Date1.Name = "txtPhone1Date1"
        Me.txtPhone1Date1.Size = New System.Drawing.Size(150, 20)
        Me.txtD_PHONE21.Location = New System.Drawing.Point(4, 709)
        Me.txtD_PHONE21.Name = "txtD_PHONE21"
        Me.txtD_PHONE21.Size = New System.Drawing.Size(150, 20)
        Me.txtPhone2Date1.Location = New System.Drawing.Point(160, 709)
        Me.txtPhone2Date1.Name = "txtPhone2Date1"
        Me.txtPhone2Date1.Size = New System.Drawing.Size(150, 20)
        Me.txtD_CITY1.Location = New System.Drawing.Point(316, 709)
        Me.txtD_CITY1.Name = "txtD_CITY1"
        Me.txtD_CITY1.Size = New System.Drawing.Size(150, 20)
        Me.txtD_ADDRESS1.Location = New System.Drawing.Point(472, 709)
        Me.txtD_ADDRESS1.Name = "txtD_ADDRESS1"
        Me.txtD_ADDRESS1.Size = New System.Drawing.Size(150, 20)
        Me.txtD_State1.Location = New System.Drawing.Point(628, 709)
        Me.txtD_State1.Name = "txtD_State1"
        Me.txtD_State1.Size = New System.Drawing.Size(150, 20)
        Me.txtD_Zip1.Location = New System.Drawing.Point(784, 709)
        Me.txtD_Zip1.Name = "txtD_Zip1"
        Me.txtD_Zip1.Size = New System.Drawing.Size(150, 20)
        Me.txtAddress_Date1.Location = New System.Drawing.Point(4, 734)
        Me.txtAddress_Date1.Name = "txtAddress_Date1"
        Me.txtAddress_Date1.Size = New System.Drawing.Size(150, 20)
        Me.txtD_DL_STATE1.Location = New System.Drawing.Point(160, 734)
        Me.txtD_DL_STATE1.Name = "txtD_DL_STATE1"
        Me.txtD_DL_STATE1.Size = New System.Drawing.Size(150, 20)
        Me.txtAddress_Verified_Date1.Location = New System.Drawing.Point(316, 734)
        Me.txtAddress_Verified_Date1.Name = "txtAddress_Verified_Date1"
        Me.txtAddress_Verified_Date1.Size = New System.Drawing.Size(150, 20)
        Me.txtD_EMAIL1.Location = New System.Drawing.Point(472, 734)
        Me.txtD_EMAIL1.Name = "txtD_EMAIL1"
        Me.txtD_EMAIL1.Size = New System.Drawing.Size(150, 20)
        Me.txtCountyResidence1.Location = New System.Drawing.Point(628, 734)
        Me.txtCountyResidence1.Name = "txtCountyResidence1"
        Me.txtCountyResidence1.Size = New System.Drawing.Size(150, 20)
        Me.txtLandlor_Date1.Location = New System.Drawing.Point(784, 734)
        Me.txtLandlor_Date1.Name = "txtLandlor_Date1"
        Me.txtLandlor_Date1.Size = New System.Drawing.Size(150, 20)
        Me.TxtLandlord1.Location = New System.Drawing.Point(4, 759)
        Me.TxtLandlord1.Name = "TxtLandlord1"
        Me.TxtLandlord1.Size = New System.Drawing.Size(150, 20)
        Me.txtD_DL1.Location = New System.Drawing.Point(160, 759)
        Me.txtD_DL1.Name = "txtD_DL1"
        Me.txtD_DL1.Size = New System.Drawing.Size(150, 20)
        Me.txtSearch02_Date1.Location = New System.Drawing.Point(316, 759)
        Me.txtSearch02_Date1.Name = "txtSearch02_Date1"
        Me.txtSearch02_Date1.Size = New System.Drawing.Size(150, 20)
        Me.txtD_SSN1.Location = New System.Drawing.Point(472, 759)
        Me.txtD_SSN1.Name = "txtD_SSN1"
        Me.txtD_SSN1.Size = New System.Drawing.Size(150, 20)
        Me.TabMemo.Name = "TabMemo"
        Me.TabMemo.Text = "Memo"
        Me.TabMemo.AutoScroll = True
        Me.TabMemo.Controls.Add(Me.Label138)
        Me.TabMemo.Controls.Add(Me.chkDeleteReview1)
        Me.TabMemo.Controls.Add(Me.txtReviewDate1)
        Me.TabMemo.Controls.Add(Me.lbl140)
        Me.TabMemo.Controls.Add(Me.Label139)
        Me.TabMemo.Controls.Add(Me.txtReviewDescription1)
        Me.TabMemo.Controls.Add(Me.lbl141)
        Me.TabMemo.Controls.Add(Me.txtReviewDescription10)
        Me.TabMemo.Controls.Add(Me.chkDeleteReview10)
        Me.TabMemo.Controls.Add(Me.txtReviewDate10)
        Me.TabMemo.Controls.Add(Me.txtReviewDescription9)
        Me.TabMemo.Controls.Add(Me.chkDeleteReview9)
        Me.TabMemo.Controls.Add(Me.txtReviewDate9)
        Me.TabMemo.Controls.Add(Me.txtReviewDescription8)
        Me.TabMemo.Controls.Add(Me.chkDeleteReview8)
        Me.TabMemo.Controls.Add(Me.txtReviewDate8)
        Me.TabMemo.Controls.Add(Me.txtReviewDescription7)
        Me.TabMemo.Controls.Add(Me.chkDeleteReview7)
        Me.TabMemo.Controls.Add(Me.txtReviewDate7)
        Me.TabMemo.Controls.Add(Me.txtReviewDescription6)
        Me.TabMemo.Controls.Add(Me.chkDeleteReview6)
        Me.TabMemo.Controls.Add(Me.txtReviewDate6)
        Me.TabMemo.Controls.Add(Me.txtReviewDescription5)
        Me.TabMemo.Controls.Add(Me.chkDeleteReview5)
        Me.TabMemo.Controls.Add(Me.txtReviewDate5)
        Me.TabMemo.Controls.Add(Me.txtReviewDescription4)
        Me.TabMemo.Controls.Add(Me.chkDeleteReview4)
        Me.TabMemo.Controls.Add(Me.txtReviewDate4)
        Me.TabMemo.Controls.Add(Me.txtReviewDescription3)
        Me.TabMemo.Controls.Add(Me.chkDeleteReview3)
        Me.TabMemo.Controls.Add(Me.txtReviewDate3)
        Me.TabMemo.Controls.Add(Me.txtReviewDescription2)
        Me.TabMemo.Controls.Add(Me.chkDeleteReview2)
        Me.TabMemo.Controls.Add(Me.txtReviewDate2)
        Me.TabMemo.Controls.Add(Me.lblReviewHeader)
        Me.TabMemo.Controls.Add(Me.lstReview)
        Me.TabMemo.Controls.Add(Me.txtReviewInterest)
        Me.TabMemo.Controls.Add(Me.cmdSpellCheck)
        Me.TabMemo.Controls.Add(Me.txtNewNotes)
        Me.TabMemo.Controls.Add(Me.cmdSubmit)
        Me.TabMemo.Controls.Add(Me.cboReviewAssigned1)
        Me.TabMemo.Controls.Add(Me.cboReviewAssigned3)
        Me.TabMemo.Controls.Add(Me.cboReviewAssigned2)
        Me.TabMemo.Controls.Add(Me.cboReviewAssigned4)
        Me.TabMemo.Controls.Add(Me.cboReviewAssigned5)
        Me.TabMemo.Controls.Add(Me.cboReviewAssigned9)
        Me.TabMemo.Controls.Add(Me.cboReviewAssigned8)
        Me.TabMemo.Controls.Add(Me.cboReviewAssigned7)
        Me.TabMemo.Controls.Add(Me.cboReviewAssigned6)
        Me.TabMemo.Controls.Add(Me.cboReviewAssigned10)
        Me.TabMemo.Controls.Add(Me.chkDeleteSReview)
        Me.TabMemo.Controls.Add(Me.chkDeleteD2Review)
        Me.TabMemo.Controls.Add(Me.chkDeleteD1Review)
        Me.TabMemo.Controls.Add(Me.Label142)
        Me.TabMemo.Controls.Add(Me.Label141)
        Me.TabMemo.Controls.Add(Me.Label140)
        Me.TabMemo.Controls.Add(Me.Label137)
        Me.TabMemo.Controls.Add(Me.Label215)
        Me.TabMemo.Controls.Add(Me.Label214)
        Me.TabMemo.Controls.Add(Me.Label216)
        Me.TabMemo.Controls.Add(Me.cboStandardReviews)
        Me.TabMemo.Controls.Add(Me.lblReviewAssigned2)
        Me.TabMemo.Controls.Add(Me.lblReviewAssigned3)
        Me.TabMemo.Controls.Add(Me.lblReviewAssigned4)
        Me.TabMemo.Controls.Add(Me.lblReviewAssigned5)
        Me.TabMemo.Controls.Add(Me.lblReviewAssigned6)
        Me.TabMemo.Controls.Add(Me.lblReviewAssigned7)
        Me.TabMemo.Controls.Add(Me.lblReviewAssigned8)
        Me.TabMemo.Controls.Add(Me.lblReviewAssigned9)
        Me.TabMemo.Controls.Add(Me.lblReviewAssigned10)
        Me.TabMemo.Controls.Add(Me.lblReviewAssigned1)
        Me.lblDebtorForm16.Location = New System.Drawing.Point(4, 409)
        Me.lblDebtorForm16.Name = "lblDebtorForm16"
        Me.lblDebtorForm16.Size = New System.Drawing.Size(150, 20)
        Me.lblDebtorForm16.Text = "Debtor Form 16"
        Me.Label1.Location = New System.Drawing.Point(160, 409)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(150, 20)
        Me.txtEDATE2.Location = New System.Drawing.Point(4, 4)
        Me.txtEDATE2.Name = "txtEDATE2"
        Me.txtEDATE2.Size = New System.Drawing.Size(150, 20)
        Me.Label2.Location = New System.Drawing.Point(316, 409)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(150, 20)
        Me.txtBADDRESS12.Location = New System.Drawing.Point(160, 4)
        Me.txtBADDRESS12.Name = "txtBADDRESS12"
        Me.txtBADDRESS12.Size = New System.Drawing.Size(150, 20)
        Me.chkDead_End2.Location = New System.Drawing.Point(472, 409)
        Me.chkDead_End2.Name = "chkDead_End2"
        Me.chkDead_End2.Size = New System.Drawing.Size(150, 20)
        Me.chkDead_End2.Text = "Dead End 2"
        Me.txtD_SPOUSE_DL2.Location = New System.Drawing.Point(628, 409)
        Me.txtD_SPOUSE_DL2.Name = "txtD_SPOUSE_DL2"
        Me.txtD_SPOUSE_DL2.Size = New System.Drawing.Size(150, 20)
        Me.txtD_SPOUSE_DL_STATE2.Location = New System.Drawing.Point(784, 409)
        Me.txtD_SPOUSE_DL_STATE2.Name = "txtD_SPOUSE_DL_STATE2"
        Me.txtD_SPOUSE_DL_STATE2.Size = New System.Drawing.Size(150, 20)
        Me.txtENAME2.Location = New System.Drawing.Point(316, 4)
        Me.txtENAME2.Name = "txtENAME2"
        Me.txtENAME2.Size = New System.Drawing.Size(150, 20)
        Me.txtBANKNAME12.Location = New System.Drawing.Point(472, 4)
        Me.txtBANKNAME12.Name = "txtBANKNAME12"
        Me.txtBANKNAME12.Size = New System.Drawing.Size(150, 20)
        Me.chkSSI2.Location = New System.Drawing.Point(4, 434)
        Me.chkSSI2.Name = "chkSSI2"
        Me.chkSSI2.Size = New System.Drawing.Size(150, 20)
        Me.chkSSI2.Text = "SSI 2"
        Me.chkSkiptrace_Needed2.Location = New System.Drawing.Point(160, 434)
        Me.chkSkiptrace_Needed2.Name = "chkSkiptrace_Needed2"
        Me.chkSkiptrace_Needed2.Size = New System.Drawing.Size(150, 20)
        Me.chkSkiptrace_Needed2.Text = "Skiptrace Needed 2"
        Me.chkSearch03_Needed2.Location = New System.Drawing.Point(316, 434)
        Me.chkSearch03_Needed2.Name = "chkSearch03_Needed2"
        Me.chkSearch03_Needed2.Size = New System.Drawing.Size(150, 20)
        Me.chkSearch03_Needed2.Text = "Search 03 Needed 2"
        Me.chkSearch05_Needed2.Location = New System.Drawing.Point(472, 434)
        Me.chkSearch05_Needed2.Name = "chkSearch05_Needed2"
        Me.chkSearch05_Needed2.Size = New System.Drawing.Size(150, 20)
        Me.chkSearch05_Needed2.Text = "Search 05 Needed 2"
        Me.chkSearch07_Needed2.Location = New System.Drawing.Point(628, 434)
        Me.chkSearch07_Needed2.Name = "chkSearch07_Needed2"
        Me.chkSearch07_Needed2.Size = New System.Drawing.Size(150, 20)
        Me.chkSearch07_Needed2.Text = "Search 07 Needed 2"
        Me.chkSearch09_Needed2.Location = New System.Drawing.Point(784, 434)
        Me.chkSearch09_Needed2.Name = "chkSearch09_Needed2"
        Me.chkSearch09_Needed2.Size = New System.Drawing.Size(150, 20)
        Me.chkSearch09_Needed2.Text = "Search 09 Needed 2"
        Me.chkSearch11_Needed2.Location = New System.Drawing.Point(4, 459)
        Me.chkSearch11_Needed2.Name = "chkSearch11_Needed2"
        Me.chkSearch11_Needed2.Size = New System.Drawing.Size(150, 20)
        Me.chkSearch11_Needed2.Text = "Search 11 Needed 2"
        Me.chkSearch13_Needed2.Location = New System.Drawing.Point(160, 459)
        Me.chkSearch13_Needed2.Name = "chkSearch13_Needed2"
        Me.chkSearch13_Needed2.Size = New System.Drawing.Size(150, 20)
        Me.chkSearch13_Needed2.Text = "Search 13 Needed 2"
        Me.chkSearch02_Needed2.Location = New System.Drawing.Point(316, 459)
        Me.chkSearch02_Needed2.Name = "chkSearch02_Needed2"
        Me.chkSearch02_Needed2.Size = New System.Drawing.Size(150, 20)
        Me.chkSearch02_Needed2.Text = "Search 02 Needed 2"
        Me.chkSearch04_Needed2.Location = New System.Drawing.Point(472, 459)
        Me.chkSearch04_Needed2.Name = "chkSearch04_Needed2"
        Me.chkSearch04_Needed2.Size = New System.Drawing.Size(150, 20)
        Me.chkSearch04_Needed2.Text = "Search 04 Needed 2"
        Me.chkSearch06_Needed2.Location = New System.Drawing.Point(628, 459)
        Me.chkSearch06_Needed2.Name = "chkSearch06_Needed2"
        Me.chkSearch06_Needed2.Size = New System.Drawing.Size(150, 20)
        Me.chkSearch06_Needed2.Text = "Search 06 Needed 2"
        Me.chkSearch08_Needed2.Location = New System.Drawing.Point(784, 459)
        Me.chkSearch08_Needed2.Name = "chkSearch08_Needed2"
        Me.chkSearch08_Needed2.Size = New System.Drawing.Size(150, 20)
        Me.chkSearch08_Needed2.Text = "Search 08 Needed 2"
        Me.chkSearch10_Needed2.Location = New System.Drawing.Point(4, 484)
        Me.chkSearch10_Needed2.Name = "chkSearch10_Needed2"
        Me.chkSearch10_Needed2.Size = New System.Drawing.Size(150, 20)
        Me.chkSearch10_Needed2.Text = "Search 10 Needed 2"
        Me.chkSearch12_Needed2.Location = New System.Drawing.Point(160, 484)
        Me.chkSearch12_Needed2.Name = "chkSearch12_Needed2"
        Me.chkSearch12_Needed2.Size = New System.Drawing.Size(150, 20)
        Me.chkSearch12_Needed2.Text = "Search 12 Needed 2"
        Me.chkSearch14_Needed2.Location = New System.Drawing.Point(316, 484)
        Me.chkSearch14_Needed2.Name = "chkSearch14_Needed2"
        Me.chkSearch14_Needed2.Size = New System.Drawing.Size(150, 20)
        Me.chkSearch14_Needed2.Text = "Search 14 Needed 2"
        Me.chkSearch15_Needed2.Location = New System.Drawing.Point(472, 484)
        Me.chkSearch15_Needed2.Name = "chkSearch15_Needed2"
        Me.chkSearch15_Needed2.Size = New System.Drawing.Size(150, 20)
        Me.chkSearch15_Needed2.Text = "Search 15 Needed 2"
        Me.chkVerifiedAddress2.Location = New System.Drawing.Point(628, 484)
        Me.chkVerifiedAddress2.Name = "chkVerifiedAddress2"
        Me.chkVerifiedAddress2.Size = New System.Drawing.Size(150, 20)
        Me.chkVerifiedAddress2.Text = "Verified Address 2"
        Me.Label3.Location = New System.Drawing.Point(784, 484)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(150, 20)
        Me.Label6.Location = New System.Drawing.Point(4, 509)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(150, 20)
        Me.Label7.Location = New System.Drawing.Point(160, 509)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(150, 20)
        Me.Label8.Location = New System.Drawing.Point(316, 509)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(150, 20)
        Me.Label9.Location = New System.Drawing.Point(472, 509)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(150, 20)
        Me.Label10.Location = New System.Drawing.Point(628, 509)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(150, 20)
        Me.Label11.Location = New System.Drawing.Point(784, 509)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(150, 20)
        Me.Label12.Location = New System.Drawing.Point(4, 534)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(150, 20)
        Me.Label13.Location = New System.Drawing.Point(160, 534)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(150, 20)
        Me.Label14.Location = New System.Drawing.Point(316, 534)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(150, 20)
        Me.Label15.Location = New System.Drawing.Point(472, 534)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(150, 20)
        Me.Label16.Location = New System.Drawing.Point(628, 534)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(150, 20)
        Me.lbl17.Location = New System.Drawing.Point(784, 534)
        Me.lbl17.Name = "lbl17"
        Me.lbl17.Size = New System.Drawing.Size(150, 20)
        Me.Label18.Location = New System.Drawing.Point(4, 559)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(150, 20)
        Me.Label21.Location = New System.Drawing.Point(160, 559)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(150, 20)
        Me.Label22.Location = New System.Drawing.Point(316, 559)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(150, 20)
        Me.Label23.Location = New System.Drawing.Point(472, 559)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(150, 20)
        Me.Label24.Location = New System.Drawing.Point(628, 559)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(150, 20)
        Me.Label25.Location = New System.Drawing.Point(784, 559)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(150, 20)
        Me.Label26.Location = New System.Drawing.Point(4, 584)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(150, 20)
        Me.Label27.Location = New System.Drawing.Point(160, 584)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(150, 20)
        Me.Label28.Location = New System.Drawing.Point(316, 584)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(150, 20)
        Me.Label29.Location = New System.Drawing.Point(472, 584)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(150, 20)
        Me.Label30.Location = New System.Drawing.Point(628, 584)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(150, 20)
        Me.Label31.Location = New System.Drawing.Point(784, 584)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(150, 20)
        Me.Label32.Location = New System.Drawing.Point(4, 609)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(150, 20)
        Me.Label33.Location = New System.Drawing.Point(160, 609)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(150, 20)
        Me.Label34.Location = New System.Drawing.Point(316, 609)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(150, 20)
        Me.Label35.Location = New System.Drawing.Point(472, 609)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(150, 20)
        Me.Label36.Location = New System.Drawing.Point(628, 609)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(150, 20)
        Me.Label37.Location = New System.Drawing.Point(784, 609)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(150, 20)
        Me.Label38.Location = New System.Drawing.Point(4, 634)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(150, 20)
        Me.Label39.Location = New System.Drawing.Point(160, 634)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(150, 20)
        Me.Label40.Location = New System.Drawing.Point(316, 634)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(150, 20)
        Me.Label41.Location = New System.Drawing.Point(472, 634)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(150, 20)
        Me.Label43.Location = New System.Drawing.Point(628, 634)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(150, 20)
        Me.Label44.Location = New System.Drawing.Point(784, 634)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(150, 20)
        Me.Label45.Location = New System.Drawing.Point(4, 659)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(150, 20)
        Me.Label45.Text = "Search 06 Date 2"
        Me.txtSearch06_Date2.Location = New System.Drawing.Point(160, 659)
        Me.txtSearch06_Date2.Name = "txtSearch06_Date2"
        Me.txtSearch06_Date2.Size = New System.Drawing.Size(150, 20)
        Me.txtSearch09_Date2.Location = New System.Drawing.Point(316, 659)
        Me.txtSearch09_Date2.Name = "txtSearch09_Date2"
        Me.txtSearch09_Date2.Size = New System.Drawing.Size(150, 20)
        Me.txtSearch08_Date2.Location = New System.Drawing.Point(472, 659)
        Me.txtSearch08_Date2.Name = "txtSearch08_Date2"
        Me.txtSearch08_Date2.Size = New System.Drawing.Size(150, 20)
        Me.txtSearch11_Date2.Location = New System.Drawing.Point(628, 659)
        Me.txtSearch11_Date2.Name = "txtSearch11_Date2"
        Me.txtSearch11_Date2.Size = New System.Drawing.Size(150, 20)
        Me.txtSearch12_Date2.Location = New System.Drawing.Point(784, 659)
        Me.txtSearch12_Date2.Name = "txtSearch12_Date2"
        Me.txtSearch12_Date2.Size = New System.Drawing.Size(150, 20)
        Me.txtBANKDATE12.Location = New System.Drawing.Point(628, 4)
        Me.txtBANKDATE12.Name = "txtBANKDATE12"
        Me.txtBANKDATE12.Size = New System.Drawing.Size(150, 20)
        Me.txtACCOUNT12.Location = New System.Drawing.Point(4, 29)
        Me.txtACCOUNT12.Name = "txtACCOUNT12"
        Me.txtACCOUNT12.Size = New System.Drawing.Size(150, 20)
        Me.txtOTHER22.Location = New System.Drawing.Point(4, 4)
        Me.txtOTHER22.Name = "txtOTHER22"
        Me.txtOTHER22.Size = New System.Drawing.Size(150, 20)
        Me.txtOTHER12.Location = New System.Drawing.Point(160, 4)
        Me.txtOTHER12.Name = "txtOTHER12"
        Me.txtOTHER12.Size = New System.Drawing.Size(150, 20)
        Me.txtASSETSDATE12.Location = New System.Drawing.Point(316, 4)
        Me.txtASSETSDATE12.Name = "txtASSETSDATE12"
        Me.txtASSETSDATE12.Size = New System.Drawing.Size(150, 20)
        Me.txtSearch03_Date2.Location = New System.Drawing.Point(4, 684)
        Me.txtSearch03_Date2.Name = "txtSearch03_Date2"
        Me.txtSearch03_Date2.Size = New System.Drawing.Size(150, 20)
        Me.txtASSETS12.Location = New System.Drawing.Point(472, 4)
        Me.txtASSETS12.Name = "txtASSETS12"
        Me.txtASSETS12.Size = New System.Drawing.Size(150, 20)
        Me.txtROUTINGNUMBER12.Location = New System.Drawing.Point(160, 29)
        Me.txtROUTINGNUMBER12.Name = "txtROUTINGNUMBER12"
        Me.txtROUTINGNUMBER12.Size = New System.Drawing.Size(150, 20)
        Me.txtSearch13_Date2.Location = New System.Drawing.Point(160, 684)
        Me.txtSearch13_Date2.Name = "txtSearch13_Date2"
        Me.txtSearch13_Date2.Size = New System.Drawing.Size(150, 20)
        Me.txtSearch14_Date2.Location = New System.Drawing.Point(316, 684)
        Me.txtSearch14_Date2.Name = "txtSearch14_Date2"
        Me.txtSearch14_Date2.Size = New System.Drawing.Size(150, 20)
        Me.txtSearch07_Date2.Location = New System.Drawing.Point(472, 684)
        Me.txtSearch07_Date2.Name = "txtSearch07_Date2"
        Me.txtSearch07_Date2.Size = New System.Drawing.Size(150, 20)
        Me.txtSearch04_Date2.Location = New System.Drawing.Point(628, 684)
        Me.txtSearch04_Date2.Name = "txtSearch04_Date2"
        Me.txtSearch04_Date2.Size = New System.Drawing.Size(150, 20)
        Me.txtSkiptrace_Date2.Location = New System.Drawing.Point(784, 684)
        Me.txtSkiptrace_Date2.Name = "txtSkiptrace_Date2"
        Me.txtSkiptrace_Date2.Size = New System.Drawing.Size(150, 20)
        Me.txtSearch15_Date2.Location = New System.Drawing.Point(4, 709)
        Me.txtSearch15_Date2.Name = "txtSearch15_Date2"
        Me.txtSearch15_Date2.Size = New System.Drawing.Size(150, 20)
        Me.txtD_LAST_NAME2.Location = New System.Drawing.Point(160, 709)
        Me.txtD_LAST_NAME2.Name = "txtD_LAST_NAME2"
        Me.txtD_LAST_NAME2.Size = New System.Drawing.Size(150, 20)
        Me.txtD_MAILNAME2.Location = New System.Drawing.Point(316, 709)
        Me.txtD_MAILNAME2.Name = "txtD_MAILNAME2"
        Me.txtD_MAILNAME2.Size = New System.Drawing.Size(150, 20)
        Me.txtD_GENDER2.Location = New System.Drawing.Point(472, 709)
        Me.txtD_GENDER2.Name = "txtD_GENDER2"
        Me.txtD_GENDER2.Size = New System.Drawing.Size(150, 20)
        Me.txtD_FIRST_NAME2.Location = New System.Drawing.Point(628, 709)
        Me.txtD_FIRST_NAME2.Name = "txtD_FIRST_NAME2"
        Me.txtD_FIRST_NAME2.Size = New System.Drawing.Size(150, 20)
        Me.txtAKA2.Location = New System.Drawing.Point(784, 709)
        Me.txtAKA2.Name = "txtAKA2"
        Me.txtAKA2.Size = New System.Drawing.Size(150, 20)
        Me.txtD_SPOUSE_NAME2.Location = New System.Drawing.Point(4, 734)
        Me.txtD_SPOUSE_NAME2.Name = "txtD_SPOUSE_NAME2"
        Me.txtD_SPOUSE_NAME2.Size = New System.Drawing.Size(150, 20)
        Me.txtD_SPOUSE_DOB2.Location = New System.Drawing.Point(160, 734)
        Me.txtD_SPOUSE_DOB2.Name = "txtD_SPOUSE_DOB2"
        Me.txtD_SPOUSE_DOB2.Size = New System.Drawing.Size(150, 20)
        Me.txtD_SPOUSE_SSN2.Location = New System.Drawing.Point(316, 734)
        Me.txtD_SPOUSE_SSN2.Name = "txtD_SPOUSE_SSN2"
        Me.txtD_SPOUSE_SSN2.Size = New System.Drawing.Size(150, 20)
        Me.txtEContact_Name2.Location = New System.Drawing.Point(316, 29)
        Me.txtEContact_Name2.Name = "txtEContact_Name2"
        Me.txtEContact_Name2.Size = New System.Drawing.Size(150, 20)
        Me.txtEPHONE2.Location = New System.Drawing.Point(472, 29)
        Me.txtEPHONE2.Name = "txtEPHONE2"
        Me.txtEPHONE2.Size = New System.Drawing.Size(150, 20)
        Me.txtEADDRESS2.Location = New System.Drawing.Point(628, 29)
        Me.txtEADDRESS2.Name = "txtEADDRESS2"
        Me.txtEADDRESS2.Size = New System.Drawing.Size(150, 20)
        Me.txtD_DOB2.Location = New System.Drawing.Point(472, 734)
        Me.txtD_DOB2.Name = "txtD_DOB2"
        Me.txtD_DOB2.Size = New System.Drawing.Size(150, 20)
        Me.txtD_PHONE12.Location = New System.Drawing.Point(628, 734)
        Me.txtD_PHONE12.Name = "txtD_PHONE12"
        Me.txtD_PHONE12.Size = New System.Drawing.Size(150, 20)
        Me.txtPhone1Date2.Location = New System.Drawing.Point(784, 734)
        Me.txtPhone1Date2.Name = "txtPhone1Date2"
        Me.txtPhone1Date2.Size = New System.Drawing.Size(150, 20)
        Me.txtD_PHONE22.Location = New System.Drawing.Point(4, 759)
        Me.txtD_PHONE22.Name = "txtD_PHONE22"
        Me.txtD_PHONE22.Size = New System.Drawing.Size(150, 20)
        Me.txtPhone2Date2.Location = New System.Drawing.Point(160, 759)
        Me.txtPhone2Date2.Name = "txtPhone2Date2"
        Me.txtPhone2Date2.Size = New System.Drawing.Size(150, 20)
        Me.txtD_CITY2.Location = New System.Drawing.Point(316, 759)
        Me.txtD_CITY2.Name = "txtD_CITY2"
        Me.txtD_CITY2.Size = New System.Drawing.Size(150, 20)
        Me.txtD_ADDRESS2.Location = New System.Drawing.Point(472, 759)
        Me.txtD_ADDRESS2.Name = "txtD_ADDRESS2"
        Me.txtD_ADDRESS2.Size = New System.Drawing.Size(150, 20)
        Me.txtD_State2.Location = New System.Drawing.Point(628, 759)
        Me.txtD_State2.Name = "txtD_State2"
        Me.txtD_State2.Size = New System.Drawing.Size(150, 20)
        Me.txtD_Zip2.Location = New System.Drawing.Point(784, 759)
        Me.txtD_Zip2.Name = "txtD_Zip2"
        Me.txtD_Zip2.Size = New System.Drawing.Size(150, 20)
        Me.txtAddress_Date2.Location = New System.Drawing.Point(4, 784)
        Me.txtAddress_Date2.Name = "txtAddress_Date2"
        Me.txtAddress_Date2.Size = New System.Drawing.Size(150, 20)
        Me.txtD_DL_STATE2.Location = New System.Drawing.Point(160, 784)
        Me.txtD_DL_STATE2.Name = "txtD_DL_STATE2"
        Me.txtD_DL_STATE2.Size = New System.Drawing.Size(150, 20)
        Me.txtAddress_Verified_Date2.Location = New System.Drawing.Point(316, 784)
        Me.txtAddress_Verified_Date2.Name = "txtAddress_Verified_Date2"
        Me.txtAddress_Verified_Date2.Size = New System.Drawing.Size(150, 20)
        Me.txtD_EMAIL2.Location = New System.Drawing.Point(472, 784)
        Me.txtD_EMAIL2.Name = "txtD_EMAIL2"
        Me.txtD_EMAIL2.Size = New System.Drawing.Size(150, 20)
        Me.txtCountyResidence2.Location = New System.Drawing.Point(628, 784)
        Me.txtCountyResidence2.Name = "txtCountyResidence2"
        Me.txtCountyResidence2.Size = New System.Drawing.Size(150, 20)
        Me.txtLandlor_Date2.Location = New System.Drawing.Point(784, 784)
        Me.txtLandlor_Date2.Name = "txtLandlor_Date2"
        Me.txtLandlor_Date2.Size = New System.Drawing.Size(150, 20)
        Me.TxtLandlord2.Location = New System.Drawing.Point(4, 809)
        Me.TxtLandlord2.Name = "TxtLandlord2"
        Me.TxtLandlord2.Size = New System.Drawing.Size(150, 20)
        Me.txtD_DL2.Location = New System.Drawing.Point(160, 809)
        Me.txtD_DL2.Name = "txtD_DL2"
        Me.txtD_DL2.Size = New System.Drawing.Size(150, 20)
        Me.txtSearch02_Date2.Location = New System.Drawing.Point(316, 809)
        Me.txtSearch02_Date2.Name = "txtSearch02_Date2"
        Me.txtSearch02_Date2.Size = New System.Drawing.Size(150, 20)
        Me.txtD_SSN2.Location = New System.Drawing.Point(472, 809)
        Me.txtD_SSN2.Name = "txtD_SSN2"
        Me.txtD_SSN2.Size = New System.Drawing.Size(150, 20)
        Me.txtSearch05_Date2.Location = New System.Drawing.Point(628, 809)
        Me.txtSearch05_Date2.Name = "txtSearch05_Date2"
        Me.txtSearch05_Date2.Size = New System.Drawing.Size(150, 20)
        Me.txtSearch10_Date2.Location = New System.Drawing.Point(784, 809)
        Me.txtSearch10_Date2.Name = "txtSearch10_Date2"
        Me.txtSearch10_Date2.Size = New System.Drawing.Size(150, 20)
        Me.txtIdNumber1.Location = New System.Drawing.Point(628, 759)
        Me.txtIdNumber1.Name = "txtIdNumber1"
        Me.txtIdNumber1.Size = New System.Drawing.Size(150, 20)
        Me.txtIdNumber2.Location = New System.Drawing.Point(4, 834)
        Me.txtIdNumber2.Name = "txtIdNumber2"
        Me.txtIdNumber2.Size = New System.Drawing.Size(150, 20)
        Me.rdoSolicitation.Location = New System.Drawing.Point(4, 40)
        Me.rdoSolicitation.Name = "rdoSolicitation"
        Me.rdoSolicitation.Size = New System.Drawing.Size(150, 20)
        Me.rdoSolicitation.Text = "Solicitation"
        Me.rdoPurged.Location = New System.Drawing.Point(160, 40)
        Me.rdoPurged.Name = "rdoPurged"
        Me.rdoPurged.AutoCheck = False
        Me.rdoPurged.Size = New System.Drawing.Size(150, 20)
        Me.rdoPurged.Text = "Purged"
        Me.rdoJudgment.Location = New System.Drawing.Point(316, 40)
        Me.rdoJudgment.Name = "rdoJudgment"
        Me.rdoJudgment.Size = New System.Drawing.Size(150, 20)
        Me.rdoJudgment.Text = "Judgment"
        Me.RdoCollection.Location = New System.Drawing.Point(472, 40)
        Me.RdoCollection.Name = "RdoCollection"
        Me.RdoCollection.Size = New System.Drawing.Size(150, 20)
        Me.RdoCollection.Text = "Collection"
        Me.rdoSatisfied.Location = New System.Drawing.Point(628, 40)
        Me.rdoSatisfied.Name = "rdoSatisfied"
        Me.rdoSatisfied.AutoCheck = False
        Me.rdoSatisfied.Size = New System.Drawing.Size(150, 20)
        Me.rdoSatisfied.Text = "Satisfied"
        Me.CmdLockUnlock.Location = New System.Drawing.Point(784, 40)
        Me.CmdLockUnlock.Name = "CmdLockUnlock"
        Me.CmdLockUnlock.Size = New System.Drawing.Size(150, 23)
        Me.CmdLockUnlock.Text = "Lock Unlock"
        Me.CmdCancel.Location = New System.Drawing.Point(4, 68)
        Me.CmdCancel.Name = "CmdCancel"
        Me.CmdCancel.Size = New System.Drawing.Size(150, 23)
        Me.CmdCancel.Text = "Cancel"
        Me.CmdSave.Location = New System.Drawing.Point(160, 68)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(150, 23)
        Me.CmdSave.Text = "Save"
        Me.cboInActiveCreditor1.Location = New System.Drawing.Point(647, 409)
        Me.cboInActiveCreditor1.Name = "cboInActiveCreditor1"
        Me.cboInActiveCreditor1.Size = New System.Drawing.Size(150, 21)
        Me.cboActiveCreditor1.Location = New System.Drawing.Point(803, 409)
        Me.cboActiveCreditor1.Name = "cboActiveCreditor1"
        Me.cboActiveCreditor1.Size = New System.Drawing.Size(150, 21)
        Me.Label166.Location = New System.Drawing.Point(4, 485)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(150, 20)
        Me.Label167.Location = New System.Drawing.Point(160, 485)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(150, 20)
        Me.Label168.Location = New System.Drawing.Point(316, 485)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(150, 20)
        Me.Label169.Location = New System.Drawing.Point(472, 485)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(150, 20)
        Me.Label170.Location = New System.Drawing.Point(628, 485)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(150, 20)
        Me.Label171.Location = New System.Drawing.Point(784, 485)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(150, 20)
        Me.Label183.Location = New System.Drawing.Point(4, 510)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(150, 20)
        Me.Label185.Location = New System.Drawing.Point(160, 510)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(150, 20)
        Me.Label186.Location = New System.Drawing.Point(316, 510)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(150, 20)
        Me.Label187.Location = New System.Drawing.Point(472, 510)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(150, 20)
        Me.Label188.Location = New System.Drawing.Point(628, 510)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(150, 20)
        Me.Label189.Location = New System.Drawing.Point(784, 510)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(150, 20)
        Me.Label190.Location = New System.Drawing.Point(4, 535)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(150, 20)
        Me.Label191.Location = New System.Drawing.Point(160, 535)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(150, 20)
        Me.Label193.Location = New System.Drawing.Point(316, 535)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(150, 20)
        Me.Label194.Location = New System.Drawing.Point(472, 535)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(150, 20)
        Me.Label195.Location = New System.Drawing.Point(628, 535)
        Me.Label195.Name = "Label195"
        Me.Label195.Size = New System.Drawing.Size(150, 20)
        Me.Label198.Location = New System.Drawing.Point(784, 535)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(150, 20)
        Me.Label199.Location = New System.Drawing.Point(4, 560)
        Me.Label199.Name = "Label199"
        Me.Label199.Size = New System.Drawing.Size(150, 20)
        Me.Label200.Location = New System.Drawing.Point(160, 560)
        Me.Label200.Name = "Label200"
        Me.Label200.Size = New System.Drawing.Size(150, 20)
        Me.Label201.Location = New System.Drawing.Point(316, 560)
        Me.Label201.Name = "Label201"
        Me.Label201.Size = New System.Drawing.Size(150, 20)
        Me.Label202.Location = New System.Drawing.Point(472, 560)
        Me.Label202.Name = "Label202"
        Me.Label202.Size = New System.Drawing.Size(150, 20)
        Me.Line47.Location = New System.Drawing.Point(628, 560)
        Me.Line47.Name = "Line47"
        Me.Line47.Size = New System.Drawing.Size(150, 20)
        Me.Line49.Location = New System.Drawing.Point(784, 560)
        Me.Line49.Name = "Line49"
        Me.Line49.Size = New System.Drawing.Size(150, 20)
        Me.Line50.Location = New System.Drawing.Point(4, 585)
        Me.Line50.Name = "Line50"
        Me.Line50.Size = New System.Drawing.Size(150, 20)
        Me.cmdLockUnlockCreditor1.Location = New System.Drawing.Point(160, 585)
        Me.cmdLockUnlockCreditor1.Name = "cmdLockUnlockCreditor1"
        Me.cmdLockUnlockCreditor1.Size = New System.Drawing.Size(178, 23)
        Me.cmdLockUnlockCreditor1.Text = "Lock Unlock Creditor 1"
        Me.txtC_PrimaryAddress21.Location = New System.Drawing.Point(344, 585)
        Me.txtC_PrimaryAddress21.Name = "txtC_PrimaryAddress21"
        Me.txtC_PrimaryAddress21.Size = New System.Drawing.Size(150, 20)
        Me.txtC_PrimaryAddress11.Location = New System.Drawing.Point(500, 585)
        Me.txtC_PrimaryAddress11.Name = "txtC_PrimaryAddress11"
        Me.txtC_PrimaryAddress11.Size = New System.Drawing.Size(150, 20)
        Me.txtC_PrimaryState1.Location = New System.Drawing.Point(656, 585)
        Me.txtC_PrimaryState1.Name = "txtC_PrimaryState1"
        Me.txtC_PrimaryState1.Size = New System.Drawing.Size(150, 20)
        Me.txtC_PrimaryCity1.Location = New System.Drawing.Point(812, 585)
        Me.txtC_PrimaryCity1.Name = "txtC_PrimaryCity1"
        Me.txtC_PrimaryCity1.Size = New System.Drawing.Size(150, 20)
        Me.txtC_PrimaryPhone11.Location = New System.Drawing.Point(4, 613)
        Me.txtC_PrimaryPhone11.Name = "txtC_PrimaryPhone11"
        Me.txtC_PrimaryPhone11.Size = New System.Drawing.Size(150, 20)
        Me.txtC_PrimaryPhone21.Location = New System.Drawing.Point(160, 613)
        Me.txtC_PrimaryPhone21.Name = "txtC_PrimaryPhone21"
        Me.txtC_PrimaryPhone21.Size = New System.Drawing.Size(150, 20)
        Me.txtC_PrimaryZip1.Location = New System.Drawing.Point(316, 613)
        Me.txtC_PrimaryZip1.Name = "txtC_PrimaryZip1"
        Me.txtC_PrimaryZip1.Size = New System.Drawing.Size(150, 20)
        Me.txtC_PrimarySSN1.Location = New System.Drawing.Point(472, 613)
        Me.txtC_PrimarySSN1.Name = "txtC_PrimarySSN1"
        Me.txtC_PrimarySSN1.Size = New System.Drawing.Size(150, 20)
        Me.txtC_PrimaryMailname21.Location = New System.Drawing.Point(628, 613)
        Me.txtC_PrimaryMailname21.Name = "txtC_PrimaryMailname21"
        Me.txtC_PrimaryMailname21.Size = New System.Drawing.Size(150, 20)
        Me.txtC_CreditorsIDName1.Location = New System.Drawing.Point(784, 613)
        Me.txtC_CreditorsIDName1.Name = "txtC_CreditorsIDName1"
        Me.txtC_CreditorsIDName1.Size = New System.Drawing.Size(150, 20)
        Me.txtC_PrimaryLastName1.Location = New System.Drawing.Point(4, 638)
        Me.txtC_PrimaryLastName1.Name = "txtC_PrimaryLastName1"
        Me.txtC_PrimaryLastName1.Size = New System.Drawing.Size(150, 20)
        Me.txtC_PrimaryFirstName1.Location = New System.Drawing.Point(160, 638)
        Me.txtC_PrimaryFirstName1.Name = "txtC_PrimaryFirstName1"
        Me.txtC_PrimaryFirstName1.Size = New System.Drawing.Size(150, 20)
        Me.txtC_PrimaryDOB1.Location = New System.Drawing.Point(316, 638)
        Me.txtC_PrimaryDOB1.Name = "txtC_PrimaryDOB1"
        Me.txtC_PrimaryDOB1.Size = New System.Drawing.Size(150, 20)
        Me.txtC_PrimaryMailname11.Location = New System.Drawing.Point(472, 638)
        Me.txtC_PrimaryMailname11.Name = "txtC_PrimaryMailname11"
        Me.txtC_PrimaryMailname11.Size = New System.Drawing.Size(150, 20)
        Me.txtC_PrimaryEmail1.Location = New System.Drawing.Point(628, 638)
        Me.txtC_PrimaryEmail1.Name = "txtC_PrimaryEmail1"
        Me.txtC_PrimaryEmail1.Size = New System.Drawing.Size(150, 20)
        Me.lblCurrentBalance.Location = New System.Drawing.Point(316, 68)
        Me.lblCurrentBalance.Name = "lblCurrentBalance"
        Me.lblCurrentBalance.Size = New System.Drawing.Size(150, 20)
        Me.lblCurrentBalance.Text = ""
        Me.lblHeader.Location = New System.Drawing.Point(472, 68)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(150, 20)
        Me.lblHeader.Text = "Header"
        Me.lblTopCurrentDue.Location = New System.Drawing.Point(628, 68)
        Me.lblTopCurrentDue.Name = "lblTopCurrentDue"
        Me.lblTopCurrentDue.Size = New System.Drawing.Size(150, 20)
        Me.lblTopCurrentDue.Text = "Top Current Due"
        Me.txtCreditorID1.Location = New System.Drawing.Point(784, 638)
        Me.txtCreditorID1.Name = "txtCreditorID1"
        Me.txtCreditorID1.Size = New System.Drawing.Size(150, 20)
        Me.Label204.Location = New System.Drawing.Point(328, 4)
        Me.Label204.Name = "Label204"
        Me.Label204.Size = New System.Drawing.Size(150, 20)
        Me.Label205.Location = New System.Drawing.Point(484, 4)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(150, 20)
        Me.Label206.Location = New System.Drawing.Point(640, 4)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(150, 20)
        Me.Label207.Location = New System.Drawing.Point(796, 4)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(150, 20)
        Me.Label208.Location = New System.Drawing.Point(4, 39)
        Me.Label208.Name = "Label208"
        Me.Label208.Size = New System.Drawing.Size(150, 20)
        Me.Label209.Location = New System.Drawing.Point(160, 39)
        Me.Label209.Name = "Label209"
        Me.Label209.Size = New System.Drawing.Size(150, 20)
        Me.Label211.Location = New System.Drawing.Point(316, 39)
        Me.Label211.Name = "Label211"
        Me.Label211.Size = New System.Drawing.Size(150, 20)
        Me.Label212.Location = New System.Drawing.Point(472, 39)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(150, 20)
        Me.Label213.Location = New System.Drawing.Point(628, 39)
        Me.Label213.Name = "Label213"
        Me.Label213.Size = New System.Drawing.Size(150, 20)
        Me.lbl214.Location = New System.Drawing.Point(784, 39)
        Me.lbl214.Name = "lbl214"
        Me.lbl214.Size = New System.Drawing.Size(150, 20)
        Me.lbl215.Location = New System.Drawing.Point(4, 64)
        Me.lbl215.Name = "lbl215"
        Me.lbl215.Size = New System.Drawing.Size(150, 20)
        Me.lbl216.Location = New System.Drawing.Point(160, 64)
        Me.lbl216.Name = "lbl216"
        Me.lbl216.Size = New System.Drawing.Size(150, 20)
        Me.lbl217.Location = New System.Drawing.Point(316, 64)
        Me.lbl217.Name = "lbl217"
        Me.lbl217.Size = New System.Drawing.Size(150, 20)
        Me.lbl218.Location = New System.Drawing.Point(472, 64)
        Me.lbl218.Name = "lbl218"
        Me.lbl218.Size = New System.Drawing.Size(150, 20)
        Me.lbl219.Location = New System.Drawing.Point(628, 64)
        Me.lbl219.Name = "lbl219"
        Me.lbl219.Size = New System.Drawing.Size(150, 20)
        Me.Label220.Location = New System.Drawing.Point(784, 64)
        Me.Label220.Name = "Label220"
        Me.Label220.Size = New System.Drawing.Size(150, 20)
        Me.Label222.Location = New System.Drawing.Point(4, 89)
        Me.Label222.Name = "Label222"
        Me.Label222.Size = New System.Drawing.Size(150, 20)
        Me.Label223.Location = New System.Drawing.Point(160, 89)
        Me.Label223.Name = "Label223"
        Me.Label223.Size = New System.Drawing.Size(150, 20)
        Me.Label225.Location = New System.Drawing.Point(316, 89)
        Me.Label225.Name = "Label225"
        Me.Label225.Size = New System.Drawing.Size(150, 20)
        Me.Label226.Location = New System.Drawing.Point(472, 89)
        Me.Label226.Name = "Label226"
        Me.Label226.Size = New System.Drawing.Size(150, 20)
        Me.Label227.Location = New System.Drawing.Point(628, 89)
        Me.Label227.Name = "Label227"
        Me.Label227.Size = New System.Drawing.Size(150, 20)
        Me.Label231.Location = New System.Drawing.Point(784, 89)
        Me.Label231.Name = "Label231"
        Me.Label231.Size = New System.Drawing.Size(150, 20)
        Me.Label232.Location = New System.Drawing.Point(4, 114)
        Me.Label232.Name = "Label232"
        Me.Label232.Size = New System.Drawing.Size(150, 20)
        Me.Label233.Location = New System.Drawing.Point(160, 114)
        Me.Label233.Name = "Label233"
        Me.Label233.Size = New System.Drawing.Size(150, 20)
        Me.Label234.Location = New System.Drawing.Point(316, 114)
        Me.Label234.Name = "Label234"
        Me.Label234.Size = New System.Drawing.Size(150, 20)
        Me.Label235.Location = New System.Drawing.Point(472, 114)
        Me.Label235.Name = "Label235"
        Me.Label235.Size = New System.Drawing.Size(150, 20)
        Me.Label236.Location = New System.Drawing.Point(628, 114)
        Me.Label236.Name = "Label236"
        Me.Label236.Size = New System.Drawing.Size(150, 20)
        Me.Label237.Location = New System.Drawing.Point(784, 114)
        Me.Label237.Name = "Label237"
        Me.Label237.Size = New System.Drawing.Size(150, 20)
        Me.Label238.Location = New System.Drawing.Point(4, 139)
        Me.Label238.Name = "Label238"
        Me.Label238.Size = New System.Drawing.Size(150, 20)
        Me.Label239.Location = New System.Drawing.Point(160, 139)
        Me.Label239.Name = "Label239"
        Me.Label239.Size = New System.Drawing.Size(150, 20)
        Me.lblAmountJ.Location = New System.Drawing.Point(316, 139)
        Me.lblAmountJ.Name = "lblAmountJ"
        Me.lblAmountJ.Size = New System.Drawing.Size(150, 20)
        Me.lblAmountJ.Text = "Amount J"
        Me.lblDateJ.Location = New System.Drawing.Point(472, 139)
        Me.lblDateJ.Name = "lblDateJ"
        Me.lblDateJ.Size = New System.Drawing.Size(150, 20)
        Me.lblDateJ.Text = "Date J"
        Me.lblInterestStart.Location = New System.Drawing.Point(628, 139)
        Me.lblInterestStart.Name = "lblInterestStart"
        Me.lblInterestStart.Size = New System.Drawing.Size(150, 20)
        Me.lblInterestStart.Text = "Interest Start"
        Me.lblCreditorFees.Location = New System.Drawing.Point(784, 139)
        Me.lblCreditorFees.Name = "lblCreditorFees"
        Me.lblCreditorFees.Size = New System.Drawing.Size(150, 20)
        Me.lblCreditorFees.Text = "Creditor Fees"
        Me.Label244.Location = New System.Drawing.Point(4, 164)
        Me.Label244.Name = "Label244"
        Me.Label244.Size = New System.Drawing.Size(150, 20)
        Me.lblAccountNumber.Location = New System.Drawing.Point(784, 68)
        Me.lblAccountNumber.Name = "lblAccountNumber"
        Me.lblAccountNumber.Size = New System.Drawing.Size(150, 20)
        Me.lblAccountNumber.Text = ""
        Me.txtInterestDate.Location = New System.Drawing.Point(160, 164)
        Me.txtInterestDate.Name = "txtInterestDate"
        Me.txtInterestDate.Size = New System.Drawing.Size(150, 20)
        Me.txtOJCFees.Location = New System.Drawing.Point(316, 164)
        Me.txtOJCFees.Name = "txtOJCFees"
        Me.txtOJCFees.Size = New System.Drawing.Size(150, 20)
        Me.txtCourtCost.Location = New System.Drawing.Point(472, 164)
        Me.txtCourtCost.Name = "txtCourtCost"
        Me.txtCourtCost.Size = New System.Drawing.Size(150, 20)
        Me.txtCountyPostfix.Location = New System.Drawing.Point(628, 164)
        Me.txtCountyPostfix.Name = "txtCountyPostfix"
        Me.txtCountyPostfix.Size = New System.Drawing.Size(150, 20)
        Me.txtState.Location = New System.Drawing.Point(784, 164)
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(150, 20)
        Me.txtCountyPrefix.Location = New System.Drawing.Point(4, 189)
        Me.txtCountyPrefix.Name = "txtCountyPrefix"
        Me.txtCountyPrefix.Size = New System.Drawing.Size(150, 20)
        Me.txtAPR.Location = New System.Drawing.Point(160, 189)
        Me.txtAPR.Name = "txtAPR"
        Me.txtAPR.Size = New System.Drawing.Size(150, 20)
        Me.txtCollected.Location = New System.Drawing.Point(316, 189)
        Me.txtCollected.Name = "txtCollected"
        Me.txtCollected.Size = New System.Drawing.Size(150, 20)
        Me.txtJCAgreementName.Location = New System.Drawing.Point(472, 189)
        Me.txtJCAgreementName.Name = "txtJCAgreementName"
        Me.txtJCAgreementName.Size = New System.Drawing.Size(150, 20)
        Me.txtJDAgreementName.Location = New System.Drawing.Point(628, 189)
        Me.txtJDAgreementName.Name = "txtJDAgreementName"
        Me.txtJDAgreementName.Size = New System.Drawing.Size(150, 20)
        Me.txtSatisfiedDate.Location = New System.Drawing.Point(784, 189)
        Me.txtSatisfiedDate.Name = "txtSatisfiedDate"
        Me.txtSatisfiedDate.Size = New System.Drawing.Size(150, 20)
        Me.txtAgreementExpires.Location = New System.Drawing.Point(4, 214)
        Me.txtAgreementExpires.Name = "txtAgreementExpires"
        Me.txtAgreementExpires.Size = New System.Drawing.Size(150, 20)
        Me.txtAgreementReceived.Location = New System.Drawing.Point(160, 214)
        Me.txtAgreementReceived.Name = "txtAgreementReceived"
        Me.txtAgreementReceived.Size = New System.Drawing.Size(150, 20)
        Me.txtFollowUp2.Location = New System.Drawing.Point(316, 214)
        Me.txtFollowUp2.Name = "txtFollowUp2"
        Me.txtFollowUp2.Size = New System.Drawing.Size(150, 20)
        Me.txtFollowUp1.Location = New System.Drawing.Point(472, 214)
        Me.txtFollowUp1.Name = "txtFollowUp1"
        Me.txtFollowUp1.Size = New System.Drawing.Size(150, 20)
        Me.txtAgreementSent.Location = New System.Drawing.Point(628, 214)
        Me.txtAgreementSent.Name = "txtAgreementSent"
        Me.txtAgreementSent.Size = New System.Drawing.Size(150, 20)
        Me.txtSOL.Location = New System.Drawing.Point(784, 214)
        Me.txtSOL.Name = "txtSOL"
        Me.txtSOL.Size = New System.Drawing.Size(150, 20)
        Me.txtMy_Fee.Location = New System.Drawing.Point(4, 239)
        Me.txtMy_Fee.Name = "txtMy_Fee"
        Me.txtMy_Fee.Size = New System.Drawing.Size(150, 20)
        Me.txtJC_Fee.Location = New System.Drawing.Point(160, 239)
        Me.txtJC_Fee.Name = "txtJC_Fee"
        Me.txtJC_Fee.Size = New System.Drawing.Size(150, 20)
        Me.txtPrincipalPerC1.Location = New System.Drawing.Point(340, 62)
        Me.txtPrincipalPerC1.Name = "txtPrincipalPerC1"
        Me.txtPrincipalPerC1.Size = New System.Drawing.Size(150, 20)
        Me.txtOJCFeesPerC1.Location = New System.Drawing.Point(496, 62)
        Me.txtOJCFeesPerC1.Name = "txtOJCFeesPerC1"
        Me.txtOJCFeesPerC1.Size = New System.Drawing.Size(150, 20)
        Me.txtCostsPerC1.Location = New System.Drawing.Point(652, 62)
        Me.txtCostsPerC1.Name = "txtCostsPerC1"
        Me.txtCostsPerC1.Size = New System.Drawing.Size(150, 20)
        Me.txtAttorneyAddress.Location = New System.Drawing.Point(316, 239)
        Me.txtAttorneyAddress.Name = "txtAttorneyAddress"
        Me.txtAttorneyAddress.Size = New System.Drawing.Size(150, 20)
        Me.txtAttorney.Location = New System.Drawing.Point(472, 239)
        Me.txtAttorney.Name = "txtAttorney"
        Me.txtAttorney.Size = New System.Drawing.Size(150, 20)
        Me.txtAwardDate.Location = New System.Drawing.Point(628, 239)
        Me.txtAwardDate.Name = "txtAwardDate"
        Me.txtAwardDate.Size = New System.Drawing.Size(150, 20)
        Me.txtAmount.Location = New System.Drawing.Point(784, 239)
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Size = New System.Drawing.Size(150, 20)
        Me.chkActiveExecution.Location = New System.Drawing.Point(4, 264)
        Me.chkActiveExecution.Name = "chkActiveExecution"
        Me.chkActiveExecution.Size = New System.Drawing.Size(150, 20)
        Me.chkActiveExecution.Text = "Active Execution"
        Me.Label246.Location = New System.Drawing.Point(160, 264)
        Me.Label246.Name = "Label246"
        Me.Label246.Size = New System.Drawing.Size(171, 20)
        Me.Label246.Text = "Court Ordered Payment"
        Me.txtCourtOrderedPayment.Location = New System.Drawing.Point(337, 264)
        Me.txtCourtOrderedPayment.Name = "txtCourtOrderedPayment"
        Me.txtCourtOrderedPayment.Size = New System.Drawing.Size(150, 20)
        Me.chkMarked.Location = New System.Drawing.Point(493, 264)
        Me.chkMarked.Name = "chkMarked"
        Me.chkMarked.Size = New System.Drawing.Size(150, 20)
        Me.chkMarked.Text = "Marked"
        Me.txtJudgmentCreditor1ID.Location = New System.Drawing.Point(649, 264)
        Me.txtJudgmentCreditor1ID.Name = "txtJudgmentCreditor1ID"
        Me.txtJudgmentCreditor1ID.Size = New System.Drawing.Size(150, 20)
        Me.Label253.Location = New System.Drawing.Point(805, 264)
        Me.Label253.Name = "Label253"
        Me.Label253.Size = New System.Drawing.Size(150, 20)
        Me.txtNoteToSelf.Location = New System.Drawing.Point(4, 663)
        Me.txtNoteToSelf.Name = "txtNoteToSelf"
        Me.txtNoteToSelf.Size = New System.Drawing.Size(150, 20)
        Me.CmdRecordPayment.Location = New System.Drawing.Point(4, 96)
        Me.CmdRecordPayment.Name = "CmdRecordPayment"
        Me.CmdRecordPayment.Size = New System.Drawing.Size(150, 23)
        Me.CmdRecordPayment.Text = "Record Payment"
        Me.lblTotal.Location = New System.Drawing.Point(4, 289)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(150, 20)
        Me.lblTotal.Text = "Total"
        Me.lblOwedtoCreditor.Location = New System.Drawing.Point(160, 289)
        Me.lblOwedtoCreditor.Name = "lblOwedtoCreditor"
        Me.lblOwedtoCreditor.Size = New System.Drawing.Size(150, 20)
        Me.lblOwedtoCreditor.Text = "Owedto Creditor"
        Me.lblOwedRecoveryFees1.Location = New System.Drawing.Point(316, 289)
        Me.lblOwedRecoveryFees1.Name = "lblOwedRecoveryFees1"
        Me.lblOwedRecoveryFees1.Size = New System.Drawing.Size(164, 20)
        Me.lblOwedRecoveryFees1.Text = "Owed Recovery Fees 1"
        Me.lblStillOwedRecoveryFees.Location = New System.Drawing.Point(486, 289)
        Me.lblStillOwedRecoveryFees.Name = "lblStillOwedRecoveryFees"
        Me.lblStillOwedRecoveryFees.Size = New System.Drawing.Size(192, 20)
        Me.lblStillOwedRecoveryFees.Text = "Still Owed Recovery Fees"
        Me.lblHeaderOwed.Location = New System.Drawing.Point(684, 289)
        Me.lblHeaderOwed.Name = "lblHeaderOwed"
        Me.lblHeaderOwed.Size = New System.Drawing.Size(150, 20)
        Me.lblHeaderOwed.Text = "Header Owed"
        Me.lblOwedCourtCosts2.Location = New System.Drawing.Point(4, 314)
        Me.lblOwedCourtCosts2.Name = "lblOwedCourtCosts2"
        Me.lblOwedCourtCosts2.Size = New System.Drawing.Size(150, 20)
        Me.lblOwedCourtCosts2.Text = "Owed Court Costs 2"
        Me.lblOwedCreditorFees2.Location = New System.Drawing.Point(160, 314)
        Me.lblOwedCreditorFees2.Name = "lblOwedCreditorFees2"
        Me.lblOwedCreditorFees2.Size = New System.Drawing.Size(164, 20)
        Me.lblOwedCreditorFees2.Text = "Owed Creditor Fees 2"
        Me.lblOwedRecoveryFees2.Location = New System.Drawing.Point(330, 314)
        Me.lblOwedRecoveryFees2.Name = "lblOwedRecoveryFees2"
        Me.lblOwedRecoveryFees2.Size = New System.Drawing.Size(164, 20)
        Me.lblOwedRecoveryFees2.Text = "Owed Recovery Fees 2"
        Me.lblPaymentsReceivedPrior.Location = New System.Drawing.Point(500, 314)
        Me.lblPaymentsReceivedPrior.Name = "lblPaymentsReceivedPrior"
        Me.lblPaymentsReceivedPrior.Size = New System.Drawing.Size(185, 20)
        Me.lblPaymentsReceivedPrior.Text = "Payments Received Prior"
        Me.lblPercentCreditorFees.Location = New System.Drawing.Point(691, 314)
        Me.lblPercentCreditorFees.Name = "lblPercentCreditorFees"
        Me.lblPercentCreditorFees.Size = New System.Drawing.Size(171, 20)
        Me.lblPercentCreditorFees.Text = "Percent Creditor Fees"
        Me.lblPercentPrincipal.Location = New System.Drawing.Point(4, 339)
        Me.lblPercentPrincipal.Name = "lblPercentPrincipal"
        Me.lblPercentPrincipal.Size = New System.Drawing.Size(150, 20)
        Me.lblPercentPrincipal.Text = "Percent Principal"
        Me.lblPercentCourtCosts.Location = New System.Drawing.Point(160, 339)
        Me.lblPercentCourtCosts.Name = "lblPercentCourtCosts"
        Me.lblPercentCourtCosts.Size = New System.Drawing.Size(157, 20)
        Me.lblPercentCourtCosts.Text = "Percent Court Costs"
        Me.lblInterestOwed.Location = New System.Drawing.Point(323, 339)
        Me.lblInterestOwed.Name = "lblInterestOwed"
        Me.lblInterestOwed.Size = New System.Drawing.Size(150, 20)
        Me.lblInterestOwed.Text = "Interest Owed"
        Me.lblPrincipalOwed.Location = New System.Drawing.Point(479, 339)
        Me.lblPrincipalOwed.Name = "lblPrincipalOwed"
        Me.lblPrincipalOwed.Size = New System.Drawing.Size(150, 20)
        Me.lblPrincipalOwed.Text = "Principal Owed"
        Me.lblInterestPaidThrough.Location = New System.Drawing.Point(635, 339)
        Me.lblInterestPaidThrough.Name = "lblInterestPaidThrough"
        Me.lblInterestPaidThrough.Size = New System.Drawing.Size(171, 20)
        Me.lblInterestPaidThrough.Text = "Interest Paid Through"
        Me.lblBalance.Location = New System.Drawing.Point(812, 339)
        Me.lblBalance.Name = "lblBalance"
        Me.lblBalance.Size = New System.Drawing.Size(150, 20)
        Me.lblBalance.Text = "Balance"
        Me.lblPerDiem.Location = New System.Drawing.Point(4, 364)
        Me.lblPerDiem.Name = "lblPerDiem"
        Me.lblPerDiem.Size = New System.Drawing.Size(150, 20)
        Me.lblPerDiem.Text = "Per Diem"
        Me.lblTotalExpenses.Location = New System.Drawing.Point(640, 4)
        Me.lblTotalExpenses.Name = "lblTotalExpenses"
        Me.lblTotalExpenses.Size = New System.Drawing.Size(150, 20)
        Me.lblTotalExpenses.Text = "Total Expenses"
        Me.Label255.Location = New System.Drawing.Point(484, 4)
        Me.Label255.Name = "Label255"
        Me.Label255.Size = New System.Drawing.Size(150, 20)
        Me.Label255.Text = "IDNumber 1Letters"
        Me.txtIDNumber1Letters.Location = New System.Drawing.Point(640, 4)
        Me.txtIDNumber1Letters.Name = "txtIDNumber1Letters"
        Me.txtIDNumber1Letters.Size = New System.Drawing.Size(150, 20)
        Me.lbl264.Location = New System.Drawing.Point(4, 39)
        Me.lbl264.Name = "lbl264"
        Me.lbl264.Size = New System.Drawing.Size(150, 20)
        Me.lbl267.Location = New System.Drawing.Point(160, 39)
        Me.lbl267.Name = "lbl267"
        Me.lbl267.Size = New System.Drawing.Size(150, 20)
        Me.txtIDNumber2Letters.Location = New System.Drawing.Point(328, 4)
        Me.txtIDNumber2Letters.Name = "txtIDNumber2Letters"
        Me.txtIDNumber2Letters.Size = New System.Drawing.Size(150, 20)
        Me.txtAccountNumber1Letters.Location = New System.Drawing.Point(316, 39)
        Me.txtAccountNumber1Letters.Name = "txtAccountNumber1Letters"
        Me.txtAccountNumber1Letters.Size = New System.Drawing.Size(150, 20)
        Me.lbl272.Location = New System.Drawing.Point(472, 39)
        Me.lbl272.Name = "lbl272"
        Me.lbl272.Size = New System.Drawing.Size(150, 20)
        Me.lbl273.Location = New System.Drawing.Point(628, 39)
        Me.lbl273.Name = "lbl273"
        Me.lbl273.Size = New System.Drawing.Size(150, 20)
        Me.txtAccountNumber2Letters.Location = New System.Drawing.Point(484, 4)
        Me.txtAccountNumber2Letters.Name = "txtAccountNumber2Letters"
        Me.txtAccountNumber2Letters.Size = New System.Drawing.Size(150, 20)
        Me.txtIDNumber.Location = New System.Drawing.Point(160, 96)
        Me.txtIDNumber.Name = "txtIDNumber"
        Me.txtIDNumber.Size = New System.Drawing.Size(150, 20)
        Me.txtCurrentDate.Location = New System.Drawing.Point(316, 96)
        Me.txtCurrentDate.Name = "txtCurrentDate"
        Me.txtCurrentDate.Size = New System.Drawing.Size(150, 20)
        Me.txtSavedCourtCosts.Location = New System.Drawing.Point(472, 96)
        Me.txtSavedCourtCosts.Name = "txtSavedCourtCosts"
        Me.txtSavedCourtCosts.Size = New System.Drawing.Size(150, 20)
        Me.txtSavedCreditorFees.Location = New System.Drawing.Point(628, 96)
        Me.txtSavedCreditorFees.Name = "txtSavedCreditorFees"
        Me.txtSavedCreditorFees.Size = New System.Drawing.Size(150, 20)
        Me.txtSavedRecoveryFees.Location = New System.Drawing.Point(784, 96)
        Me.txtSavedRecoveryFees.Name = "txtSavedRecoveryFees"
        Me.txtSavedRecoveryFees.Size = New System.Drawing.Size(150, 20)
        Me.txtSavedPayments.Location = New System.Drawing.Point(4, 124)
        Me.txtSavedPayments.Name = "txtSavedPayments"
        Me.txtSavedPayments.Size = New System.Drawing.Size(150, 20)
        Me.txtDate4.Location = New System.Drawing.Point(651, 4)
        Me.txtDate4.Name = "txtDate4"
        Me.txtDate4.Size = New System.Drawing.Size(150, 20)
        Me.txtPayment1.Location = New System.Drawing.Point(4, 112)
        Me.txtPayment1.Name = "txtPayment1"
        Me.txtPayment1.Size = New System.Drawing.Size(150, 20)
        Me.txtPayment2.Location = New System.Drawing.Point(160, 112)
        Me.txtPayment2.Name = "txtPayment2"
        Me.txtPayment2.Size = New System.Drawing.Size(150, 20)
        Me.txtPayment3.Location = New System.Drawing.Point(316, 112)
        Me.txtPayment3.Name = "txtPayment3"
        Me.txtPayment3.Size = New System.Drawing.Size(150, 20)
        Me.txtPayment4.Location = New System.Drawing.Point(472, 112)
        Me.txtPayment4.Name = "txtPayment4"
        Me.txtPayment4.Size = New System.Drawing.Size(150, 20)
        Me.txtRebate2.Location = New System.Drawing.Point(628, 112)
        Me.txtRebate2.Name = "txtRebate2"
        Me.txtRebate2.Size = New System.Drawing.Size(150, 20)
        Me.txtRebate3.Location = New System.Drawing.Point(4, 137)
        Me.txtRebate3.Name = "txtRebate3"
        Me.txtRebate3.Size = New System.Drawing.Size(150, 20)
        Me.txtRebate4.Location = New System.Drawing.Point(160, 137)
        Me.txtRebate4.Name = "txtRebate4"
        Me.txtRebate4.Size = New System.Drawing.Size(150, 20)
        Me.txtRecoveryFees1.Location = New System.Drawing.Point(316, 137)
        Me.txtRecoveryFees1.Name = "txtRecoveryFees1"
        Me.txtRecoveryFees1.Size = New System.Drawing.Size(150, 20)
        Me.txtRecoveryFees2.Location = New System.Drawing.Point(472, 137)
        Me.txtRecoveryFees2.Name = "txtRecoveryFees2"
        Me.txtRecoveryFees2.Size = New System.Drawing.Size(150, 20)
        Me.txtRecoveryFees3.Location = New System.Drawing.Point(628, 137)
        Me.txtRecoveryFees3.Name = "txtRecoveryFees3"
        Me.txtRecoveryFees3.Size = New System.Drawing.Size(150, 20)
        Me.txtRecoveryFees4.Location = New System.Drawing.Point(4, 162)
        Me.txtRecoveryFees4.Name = "txtRecoveryFees4"
        Me.txtRecoveryFees4.Size = New System.Drawing.Size(150, 20)
        Me.txtCreditorFees1.Location = New System.Drawing.Point(160, 162)
        Me.txtCreditorFees1.Name = "txtCreditorFees1"
        Me.txtCreditorFees1.Size = New System.Drawing.Size(150, 20)
        Me.txtCreditorFees2.Location = New System.Drawing.Point(316, 162)
        Me.txtCreditorFees2.Name = "txtCreditorFees2"
        Me.txtCreditorFees2.Size = New System.Drawing.Size(150, 20)
        Me.txtCreditorFees3.Location = New System.Drawing.Point(472, 162)
        Me.txtCreditorFees3.Name = "txtCreditorFees3"
        Me.txtCreditorFees3.Size = New System.Drawing.Size(150, 20)
        Me.txtCreditorFees4.Location = New System.Drawing.Point(628, 162)
        Me.txtCreditorFees4.Name = "txtCreditorFees4"
        Me.txtCreditorFees4.Size = New System.Drawing.Size(150, 20)
        Me.txtCourtCosts4.Location = New System.Drawing.Point(4, 187)
        Me.txtCourtCosts4.Name = "txtCourtCosts4"
        Me.txtCourtCosts4.Size = New System.Drawing.Size(150, 20)
        Me.txtCourtCosts3.Location = New System.Drawing.Point(160, 187)
        Me.txtCourtCosts3.Name = "txtCourtCosts3"
        Me.txtCourtCosts3.Size = New System.Drawing.Size(150, 20)
        Me.txtCourtCosts2.Location = New System.Drawing.Point(316, 187)
        Me.txtCourtCosts2.Name = "txtCourtCosts2"
        Me.txtCourtCosts2.Size = New System.Drawing.Size(150, 20)
        Me.txtCourtCosts1.Location = New System.Drawing.Point(472, 187)
        Me.txtCourtCosts1.Name = "txtCourtCosts1"
        Me.txtCourtCosts1.Size = New System.Drawing.Size(150, 20)
        Me.txtRebate1.Location = New System.Drawing.Point(628, 187)
        Me.txtRebate1.Name = "txtRebate1"
        Me.txtRebate1.Size = New System.Drawing.Size(150, 20)
        Me.txtDate1.Location = New System.Drawing.Point(4, 212)
        Me.txtDate1.Name = "txtDate1"
        Me.txtDate1.Size = New System.Drawing.Size(150, 20)
        Me.txtExpenseMemo4.Location = New System.Drawing.Point(796, 4)
        Me.txtExpenseMemo4.Name = "txtExpenseMemo4"
        Me.txtExpenseMemo4.Size = New System.Drawing.Size(150, 20)
        Me.txtExpenseMemo5.Location = New System.Drawing.Point(4, 542)
        Me.txtExpenseMemo5.Name = "txtExpenseMemo5"
        Me.txtExpenseMemo5.Size = New System.Drawing.Size(150, 20)
        Me.txtExpenseMemo6.Location = New System.Drawing.Point(160, 542)
        Me.txtExpenseMemo6.Name = "txtExpenseMemo6"
        Me.txtExpenseMemo6.Size = New System.Drawing.Size(150, 20)
        Me.txtExpenseMemo7.Location = New System.Drawing.Point(316, 542)
        Me.txtExpenseMemo7.Name = "txtExpenseMemo7"
        Me.txtExpenseMemo7.Size = New System.Drawing.Size(150, 20)
        Me.txtExpenseMemo8.Location = New System.Drawing.Point(472, 542)
        Me.txtExpenseMemo8.Name = "txtExpenseMemo8"
        Me.txtExpenseMemo8.Size = New System.Drawing.Size(150, 20)
        Me.Label320.Location = New System.Drawing.Point(160, 212)
        Me.Label320.Name = "Label320"
        Me.Label320.Size = New System.Drawing.Size(150, 20)
        Me.Label319.Location = New System.Drawing.Point(316, 212)
        Me.Label319.Name = "Label319"
        Me.Label319.Size = New System.Drawing.Size(150, 20)
        Me.Label318.Location = New System.Drawing.Point(472, 212)
        Me.Label318.Name = "Label318"
        Me.Label318.Size = New System.Drawing.Size(150, 20)
        Me.Label317.Location = New System.Drawing.Point(628, 212)
        Me.Label317.Name = "Label317"
        Me.Label317.Size = New System.Drawing.Size(150, 20)
        Me.Label316.Location = New System.Drawing.Point(4, 237)
        Me.Label316.Name = "Label316"
        Me.Label316.Size = New System.Drawing.Size(150, 20)
        Me.Label315.Location = New System.Drawing.Point(160, 237)
        Me.Label315.Name = "Label315"
        Me.Label315.Size = New System.Drawing.Size(150, 20)
        Me.Label321.Location = New System.Drawing.Point(316, 237)
        Me.Label321.Name = "Label321"
        Me.Label321.Size = New System.Drawing.Size(150, 20)
        Me.Label321.Text = "Payment 5"
        Me.txtPayment5.Location = New System.Drawing.Point(472, 237)
        Me.txtPayment5.Name = "txtPayment5"
        Me.txtPayment5.Size = New System.Drawing.Size(150, 20)
        Me.txtRebate5.Location = New System.Drawing.Point(628, 237)
        Me.txtRebate5.Name = "txtRebate5"
        Me.txtRebate5.Size = New System.Drawing.Size(150, 20)
        Me.txtRecoveryFees5.Location = New System.Drawing.Point(4, 262)
        Me.txtRecoveryFees5.Name = "txtRecoveryFees5"
        Me.txtRecoveryFees5.Size = New System.Drawing.Size(150, 20)
        Me.txtCreditorFees5.Location = New System.Drawing.Point(160, 262)
        Me.txtCreditorFees5.Name = "txtCreditorFees5"
        Me.txtCreditorFees5.Size = New System.Drawing.Size(150, 20)
        Me.txtCourtCosts5.Location = New System.Drawing.Point(316, 262)
        Me.txtCourtCosts5.Name = "txtCourtCosts5"
        Me.txtCourtCosts5.Size = New System.Drawing.Size(150, 20)
        Me.txtDate5.Location = New System.Drawing.Point(472, 262)
        Me.txtDate5.Name = "txtDate5"
        Me.txtDate5.Size = New System.Drawing.Size(150, 20)
        Me.txtPaidPreAssignment.Location = New System.Drawing.Point(4, 97)
        Me.txtPaidPreAssignment.Name = "txtPaidPreAssignment"
        Me.txtPaidPreAssignment.Size = New System.Drawing.Size(150, 20)
        Me.Label332.Location = New System.Drawing.Point(160, 97)
        Me.Label332.Name = "Label332"
        Me.Label332.Size = New System.Drawing.Size(150, 20)
        Me.Label331.Location = New System.Drawing.Point(316, 97)
        Me.Label331.Name = "Label331"
        Me.Label331.Size = New System.Drawing.Size(150, 20)
        Me.Label330.Location = New System.Drawing.Point(472, 97)
        Me.Label330.Name = "Label330"
        Me.Label330.Size = New System.Drawing.Size(150, 20)
        Me.Label329.Location = New System.Drawing.Point(628, 97)
        Me.Label329.Name = "Label329"
        Me.Label329.Size = New System.Drawing.Size(150, 20)
        Me.Label328.Location = New System.Drawing.Point(4, 122)
        Me.Label328.Name = "Label328"
        Me.Label328.Size = New System.Drawing.Size(150, 20)
        Me.Label327.Location = New System.Drawing.Point(160, 122)
        Me.Label327.Name = "Label327"
        Me.Label327.Size = New System.Drawing.Size(150, 20)
        Me.Label323.Location = New System.Drawing.Point(316, 122)
        Me.Label323.Name = "Label323"
        Me.Label323.Size = New System.Drawing.Size(150, 20)
        Me.lblCreditorTotals1.Location = New System.Drawing.Point(4, 4)
        Me.lblCreditorTotals1.Name = "lblCreditorTotals1"
        Me.lblCreditorTotals1.Size = New System.Drawing.Size(150, 20)
        Me.lblCreditorTotals1.Text = "Creditor Totals 1"
        Me.lblCreditorTotals2.Location = New System.Drawing.Point(160, 4)
        Me.lblCreditorTotals2.Name = "lblCreditorTotals2"
        Me.lblCreditorTotals2.Size = New System.Drawing.Size(150, 20)
        Me.lblCreditorTotals2.Text = "Creditor Totals 2"
        Me.lblCreditorTotals3.Location = New System.Drawing.Point(316, 4)
        Me.lblCreditorTotals3.Name = "lblCreditorTotals3"
        Me.lblCreditorTotals3.Size = New System.Drawing.Size(150, 20)
        Me.lblCreditorTotals3.Text = "Creditor Totals 3"
        Me.lblCreditorTotals4.Location = New System.Drawing.Point(472, 4)
        Me.lblCreditorTotals4.Name = "lblCreditorTotals4"
        Me.lblCreditorTotals4.Size = New System.Drawing.Size(150, 20)
        Me.lblCreditorTotals4.Text = "Creditor Totals 4"
        Me.lblOwedCreditor1.Location = New System.Drawing.Point(160, 663)
        Me.lblOwedCreditor1.Name = "lblOwedCreditor1"
        Me.lblOwedCreditor1.Size = New System.Drawing.Size(150, 20)
        Me.lblOwedCreditor1.Text = "Owed Creditor 1"
        Me.Label333.Location = New System.Drawing.Point(472, 122)
        Me.Label333.Name = "Label333"
        Me.Label333.Size = New System.Drawing.Size(150, 20)
        Me.Label336.Location = New System.Drawing.Point(628, 122)
        Me.Label336.Name = "Label336"
        Me.Label336.Size = New System.Drawing.Size(150, 20)
        Me.lblTotalIntPrin2.Location = New System.Drawing.Point(4, 147)
        Me.lblTotalIntPrin2.Name = "lblTotalIntPrin2"
        Me.lblTotalIntPrin2.Size = New System.Drawing.Size(150, 20)
        Me.lblTotalIntPrin2.Text = "Total Int Prin 2"
        Me.Label339.Location = New System.Drawing.Point(160, 147)
        Me.Label339.Name = "Label339"
        Me.Label339.Size = New System.Drawing.Size(150, 20)
        Me.Label338.Location = New System.Drawing.Point(316, 147)
        Me.Label338.Name = "Label338"
        Me.Label338.Size = New System.Drawing.Size(150, 20)
        Me.lblTotalIntPrin1.Location = New System.Drawing.Point(472, 147)
        Me.lblTotalIntPrin1.Name = "lblTotalIntPrin1"
        Me.lblTotalIntPrin1.Size = New System.Drawing.Size(150, 20)
        Me.lblTotalIntPrin1.Text = "Total Int Prin 1"
        Me.lblTotalIntPrin3.Location = New System.Drawing.Point(628, 147)
        Me.lblTotalIntPrin3.Name = "lblTotalIntPrin3"
        Me.lblTotalIntPrin3.Size = New System.Drawing.Size(150, 20)
        Me.lblTotalIntPrin3.Text = "Total Int Prin 3"
        Me.lblTotalIntPrin4.Location = New System.Drawing.Point(4, 172)
        Me.lblTotalIntPrin4.Name = "lblTotalIntPrin4"
        Me.lblTotalIntPrin4.Size = New System.Drawing.Size(150, 20)
        Me.lblTotalIntPrin4.Text = "Total Int Prin 4"
        Me.Label343.Location = New System.Drawing.Point(160, 172)
        Me.Label343.Name = "Label343"
        Me.Label343.Size = New System.Drawing.Size(150, 20)
        Me.Label344.Location = New System.Drawing.Point(316, 172)
        Me.Label344.Name = "Label344"
        Me.Label344.Size = New System.Drawing.Size(150, 20)
        Me.TabDebtorList.Name = "TabDebtorList"
        Me.TabDebtorList.Text = "Debtor List"
        Me.TabDebtorList.AutoScroll = True
        Me.TabDebtorList.Controls.Add(Me.lstDebtorList)
        Me.TabDebtorList.Controls.Add(Me.Label145)
        Me.TabDebtorList.Controls.Add(Me.Label144)
        Me.TabDebtorList.Controls.Add(Me.Line4)
        Me.TabDebtorList.Controls.Add(Me.Line6)
        Me.TabDebtorList.Controls.Add(Me.lbl137)
        Me.TabDebtorList.Controls.Add(Me.lbl136)
        Me.TabDebtorList.Controls.Add(Me.cboInActiveDebtor)
        Me.TabDebtorList.Controls.Add(Me.cboActiveDebtor)
        Me.TabDebtorList.Controls.Add(Me.CmdLockUnlockDebtor)
        Me.TabDebtorList.Controls.Add(Me.CmdAddNew)
        Me.TabDebtorList.Controls.Add(Me.Label49)
        Me.TabDebtorList.Controls.Add(Me.Label48)
        Me.TabDebtorList.Controls.Add(Me.Label47)
        Me.TabDebtorList.Controls.Add(Me.Label46)
        Me.TabDebtorList.Controls.Add(Me.cmdRemove)
        Me.TabDebtorList.Controls.Add(Me.Label53)
        Me.TabDebtorList.Controls.Add(Me.Label52)
        Me.TabDebtorList.Controls.Add(Me.lbl51)
        Me.TabDebtorList.Controls.Add(Me.Label54)
        Me.TabDebtorList.Controls.Add(Me.Label55)
        Me.TabDebtorList.Controls.Add(Me.cmdAddNewCreditor1)
        Me.TabDebtorList.Controls.Add(Me.PanelDebtorList)
        Me.lstDebtorList.Location = New System.Drawing.Point(172, 4)
        Me.lstDebtorList.Name = "lstDebtorList"
        Me.lstDebtorList.Size = New System.Drawing.Size(310, 95)
        Me.Label145.Location = New System.Drawing.Point(488, 4)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(150, 20)
        Me.Label144.Location = New System.Drawing.Point(644, 4)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(150, 20)
        Me.Line4.Location = New System.Drawing.Point(800, 4)
        Me.Line4.Name = "Line4"
        Me.Line4.Size = New System.Drawing.Size(150, 20)
        Me.Line6.Location = New System.Drawing.Point(4, 104)
        Me.Line6.Name = "Line6"
        Me.Line6.Size = New System.Drawing.Size(150, 20)
        Me.lbl137.Location = New System.Drawing.Point(160, 104)
        Me.lbl137.Name = "lbl137"
        Me.lbl137.Size = New System.Drawing.Size(150, 20)
        Me.lbl136.Location = New System.Drawing.Point(316, 104)
        Me.lbl136.Name = "lbl136"
        Me.lbl136.Size = New System.Drawing.Size(150, 20)
        Me.lbl136.Text = "In Active Debtor"
        Me.cboInActiveDebtor.Location = New System.Drawing.Point(472, 104)
        Me.cboInActiveDebtor.Name = "cboInActiveDebtor"
        Me.cboInActiveDebtor.Size = New System.Drawing.Size(150, 21)
        Me.cboActiveDebtor.Location = New System.Drawing.Point(628, 104)
        Me.cboActiveDebtor.Name = "cboActiveDebtor"
        Me.cboActiveDebtor.Size = New System.Drawing.Size(150, 21)
        Me.CmdLockUnlockDebtor.Location = New System.Drawing.Point(784, 104)
        Me.CmdLockUnlockDebtor.Name = "CmdLockUnlockDebtor"
        Me.CmdLockUnlockDebtor.Size = New System.Drawing.Size(150, 23)
        Me.CmdLockUnlockDebtor.Text = "Lock Unlock Debtor"
        Me.CmdAddNew.Location = New System.Drawing.Point(4, 132)
        Me.CmdAddNew.Name = "CmdAddNew"
        Me.CmdAddNew.Size = New System.Drawing.Size(150, 23)
        Me.CmdAddNew.Text = "Add New"
        Me.Label49.Location = New System.Drawing.Point(160, 132)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(150, 20)
        Me.Label48.Location = New System.Drawing.Point(316, 132)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(150, 20)
        Me.Label47.Location = New System.Drawing.Point(472, 132)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(150, 20)
        Me.Label46.Location = New System.Drawing.Point(628, 132)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(150, 20)
        Me.cmdRemove.Location = New System.Drawing.Point(784, 132)
        Me.cmdRemove.Name = "cmdRemove"
        Me.cmdRemove.Size = New System.Drawing.Size(150, 23)
        Me.cmdRemove.Text = "Remove"
        Me.Label53.Location = New System.Drawing.Point(4, 160)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(150, 20)
        Me.Label52.Location = New System.Drawing.Point(160, 160)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(150, 20)
        Me.lbl51.Location = New System.Drawing.Point(316, 160)
        Me.lbl51.Name = "lbl51"
        Me.lbl51.Size = New System.Drawing.Size(150, 20)
        Me.Label54.Location = New System.Drawing.Point(472, 160)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(150, 20)
        Me.Label55.Location = New System.Drawing.Point(628, 160)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(150, 20)
        Me.chkMarkDebtor2.Location = New System.Drawing.Point(160, 834)
        Me.chkMarkDebtor2.Name = "chkMarkDebtor2"
        Me.chkMarkDebtor2.Size = New System.Drawing.Size(150, 20)
        Me.chkMarkDebtor2.Text = "Mark Debtor 2"
        Me.tbcControl1.Location = New System.Drawing.Point(4, 4)
        Me.tbcControl1.Name = "tbcControl1"
        Me.tbcControl1.Size = New System.Drawing.Size(958, 400)
        Me.tbcControl1.Text = "tbc Control 1"
        Me.tbcControl1.Controls.Add(Me.TabEmploymentBanking1)
        Me.tbcControl1.Controls.Add(Me.TabAssets1)
        Me.tbcControl1.Controls.Add(Me.TabLetters1)
        Me.tbcControl1.Controls.Add(Me.TabUserDefinedD1)
        Me.tbcControl1.Controls.Add(Me.TabNotes1)
        Me.TabEmploymentBanking1.Name = "TabEmploymentBanking1"
        Me.TabEmploymentBanking1.Text = "Employment Banking 1"
        Me.TabEmploymentBanking1.AutoScroll = True
        Me.TabEmploymentBanking1.Controls.Add(Me.lblDebtorForm8)
        Me.TabEmploymentBanking1.Controls.Add(Me.txtEDATE1)
        Me.TabEmploymentBanking1.Controls.Add(Me.lblDebtorForm9)
        Me.TabEmploymentBanking1.Controls.Add(Me.txtBADDRESS11)
        Me.TabEmploymentBanking1.Controls.Add(Me.txtENAME1)
        Me.TabEmploymentBanking1.Controls.Add(Me.txtBANKNAME11)
        Me.TabEmploymentBanking1.Controls.Add(Me.lblDebtorForm30)
        Me.TabEmploymentBanking1.Controls.Add(Me.lblDebtorForm27)
        Me.TabEmploymentBanking1.Controls.Add(Me.lblDebtorForm26)
        Me.TabEmploymentBanking1.Controls.Add(Me.lblDebtorForm25)
        Me.TabEmploymentBanking1.Controls.Add(Me.lblDebtorForm24)
        Me.TabEmploymentBanking1.Controls.Add(Me.lblDebtorForm23)
        Me.TabEmploymentBanking1.Controls.Add(Me.lblDebtorForm15)
        Me.TabEmploymentBanking1.Controls.Add(Me.lblDebtorForm14)
        Me.TabEmploymentBanking1.Controls.Add(Me.lblDebtorForm7)
        Me.TabEmploymentBanking1.Controls.Add(Me.txtBANKDATE11)
        Me.TabEmploymentBanking1.Controls.Add(Me.txtACCOUNT11)
        Me.TabEmploymentBanking1.Controls.Add(Me.txtROUTINGNUMBER11)
        Me.TabEmploymentBanking1.Controls.Add(Me.txtEContact_Name1)
        Me.TabEmploymentBanking1.Controls.Add(Me.txtEPHONE1)
        Me.TabEmploymentBanking1.Controls.Add(Me.txtEADDRESS1)
        Me.TabEmploymentBanking1.Controls.Add(Me.Label57)
        Me.TabEmploymentBanking1.Controls.Add(Me.Label59)
        Me.TabEmploymentBanking1.Controls.Add(Me.txtAccountType4)
        Me.TabEmploymentBanking1.Controls.Add(Me.txtAccountType5)
        Me.TabEmploymentBanking1.Controls.Add(Me.txtAccountType3)
        Me.TabEmploymentBanking1.Controls.Add(Me.txtAccountType2)
        Me.TabEmploymentBanking1.Controls.Add(Me.txtAccountType1)
        Me.TabEmploymentBanking1.Controls.Add(Me.txtBankPhone)
        Me.TabEmploymentBanking1.Controls.Add(Me.txtBankPhone11)
        Me.TabEmploymentBanking1.Controls.Add(Me.cboEmployer1)
        Me.TabEmploymentBanking1.Controls.Add(Me.cboBank21)
        Me.TabEmploymentBanking1.Controls.Add(Me.cboBank11)
        Me.TabEmploymentBanking1.Controls.Add(Me.Label564)
        Me.TabEmploymentBanking1.Controls.Add(Me.Label576)
        Me.TabEmploymentBanking1.Controls.Add(Me.txtBANKDATE21)
        Me.TabEmploymentBanking1.Controls.Add(Me.txtACCOUNT21)
        Me.TabEmploymentBanking1.Controls.Add(Me.txtROUTINGNUMBER21)
        Me.TabEmploymentBanking1.Controls.Add(Me.txtBADDRESS21)
        Me.TabEmploymentBanking1.Controls.Add(Me.txtBANKNAME21)
        Me.TabEmploymentBanking1.Controls.Add(Me.txtBankPhone21)
        Me.TabEmploymentBanking1.Controls.Add(Me.cmdNewEmployOrBank1)
        Me.TabEmploymentBanking1.Controls.Add(Me.txtEmployID1)
        Me.TabEmploymentBanking1.Controls.Add(Me.txtBankID21)
        Me.TabEmploymentBanking1.Controls.Add(Me.txtBankID11)
        Me.lblDebtorForm8.Location = New System.Drawing.Point(4, 4)
        Me.lblDebtorForm8.Name = "lblDebtorForm8"
        Me.lblDebtorForm8.Size = New System.Drawing.Size(150, 20)
        Me.lblDebtorForm8.Text = "Debtor Form 8"
        Me.txtEDATE1.Location = New System.Drawing.Point(160, 4)
        Me.txtEDATE1.Name = "txtEDATE1"
        Me.txtEDATE1.Size = New System.Drawing.Size(150, 20)
        Me.lblDebtorForm9.Location = New System.Drawing.Point(316, 4)
        Me.lblDebtorForm9.Name = "lblDebtorForm9"
        Me.lblDebtorForm9.Size = New System.Drawing.Size(150, 20)
        Me.lblDebtorForm9.Text = "Debtor Form 9"
        Me.txtBADDRESS11.Location = New System.Drawing.Point(472, 4)
        Me.txtBADDRESS11.Name = "txtBADDRESS11"
        Me.txtBADDRESS11.Size = New System.Drawing.Size(150, 20)
        Me.txtENAME1.Location = New System.Drawing.Point(628, 4)
        Me.txtENAME1.Name = "txtENAME1"
        Me.txtENAME1.Size = New System.Drawing.Size(150, 20)
        Me.txtBANKNAME11.Location = New System.Drawing.Point(4, 29)
        Me.txtBANKNAME11.Name = "txtBANKNAME11"
        Me.txtBANKNAME11.Size = New System.Drawing.Size(150, 20)
        Me.lblDebtorForm30.Location = New System.Drawing.Point(160, 29)
        Me.lblDebtorForm30.Name = "lblDebtorForm30"
        Me.lblDebtorForm30.Size = New System.Drawing.Size(150, 20)
        Me.lblDebtorForm30.Text = "Debtor Form 30"
        Me.lblDebtorForm27.Location = New System.Drawing.Point(316, 29)
        Me.lblDebtorForm27.Name = "lblDebtorForm27"
        Me.lblDebtorForm27.Size = New System.Drawing.Size(150, 20)
        Me.lblDebtorForm27.Text = "Debtor Form 27"
        Me.lblDebtorForm26.Location = New System.Drawing.Point(472, 29)
        Me.lblDebtorForm26.Name = "lblDebtorForm26"
        Me.lblDebtorForm26.Size = New System.Drawing.Size(150, 20)
        Me.lblDebtorForm26.Text = "Debtor Form 26"
        Me.lblDebtorForm25.Location = New System.Drawing.Point(628, 29)
        Me.lblDebtorForm25.Name = "lblDebtorForm25"
        Me.lblDebtorForm25.Size = New System.Drawing.Size(150, 20)
        Me.lblDebtorForm25.Text = "Debtor Form 25"
        Me.lblDebtorForm24.Location = New System.Drawing.Point(4, 54)
        Me.lblDebtorForm24.Name = "lblDebtorForm24"
        Me.lblDebtorForm24.Size = New System.Drawing.Size(150, 20)
        Me.lblDebtorForm24.Text = "Debtor Form 24"
        Me.lblDebtorForm23.Location = New System.Drawing.Point(160, 54)
        Me.lblDebtorForm23.Name = "lblDebtorForm23"
        Me.lblDebtorForm23.Size = New System.Drawing.Size(150, 20)
        Me.lblDebtorForm23.Text = "Debtor Form 23"
        Me.lblDebtorForm15.Location = New System.Drawing.Point(316, 54)
        Me.lblDebtorForm15.Name = "lblDebtorForm15"
        Me.lblDebtorForm15.Size = New System.Drawing.Size(150, 20)
        Me.lblDebtorForm15.Text = "Debtor Form 15"
        Me.lblDebtorForm14.Location = New System.Drawing.Point(472, 54)
        Me.lblDebtorForm14.Name = "lblDebtorForm14"
        Me.lblDebtorForm14.Size = New System.Drawing.Size(150, 20)
        Me.lblDebtorForm14.Text = "Debtor Form 14"
        Me.lblDebtorForm7.Location = New System.Drawing.Point(628, 54)
        Me.lblDebtorForm7.Name = "lblDebtorForm7"
        Me.lblDebtorForm7.Size = New System.Drawing.Size(150, 20)
        Me.lblDebtorForm7.Text = "Debtor Form 7"
        Me.txtBANKDATE11.Location = New System.Drawing.Point(4, 79)
        Me.txtBANKDATE11.Name = "txtBANKDATE11"
        Me.txtBANKDATE11.Size = New System.Drawing.Size(150, 20)
        Me.txtACCOUNT11.Location = New System.Drawing.Point(160, 79)
        Me.txtACCOUNT11.Name = "txtACCOUNT11"
        Me.txtACCOUNT11.Size = New System.Drawing.Size(150, 20)
        Me.txtOTHER21.Location = New System.Drawing.Point(4, 4)
        Me.txtOTHER21.Name = "txtOTHER21"
        Me.txtOTHER21.Size = New System.Drawing.Size(150, 20)
        Me.txtOTHER11.Location = New System.Drawing.Point(160, 4)
        Me.txtOTHER11.Name = "txtOTHER11"
        Me.txtOTHER11.Size = New System.Drawing.Size(150, 20)
        Me.txtASSETSDATE21.Location = New System.Drawing.Point(316, 4)
        Me.txtASSETSDATE21.Name = "txtASSETSDATE21"
        Me.txtASSETSDATE21.Size = New System.Drawing.Size(150, 20)
        Me.txtASSETS21.Location = New System.Drawing.Point(472, 4)
        Me.txtASSETS21.Name = "txtASSETS21"
        Me.txtASSETS21.Size = New System.Drawing.Size(150, 20)
        Me.txtROUTINGNUMBER11.Location = New System.Drawing.Point(316, 79)
        Me.txtROUTINGNUMBER11.Name = "txtROUTINGNUMBER11"
        Me.txtROUTINGNUMBER11.Size = New System.Drawing.Size(150, 20)
        Me.txtEContact_Name1.Location = New System.Drawing.Point(472, 79)
        Me.txtEContact_Name1.Name = "txtEContact_Name1"
        Me.txtEContact_Name1.Size = New System.Drawing.Size(150, 20)
        Me.txtEPHONE1.Location = New System.Drawing.Point(628, 79)
        Me.txtEPHONE1.Name = "txtEPHONE1"
        Me.txtEPHONE1.Size = New System.Drawing.Size(150, 20)
        Me.txtEADDRESS1.Location = New System.Drawing.Point(4, 104)
        Me.txtEADDRESS1.Name = "txtEADDRESS1"
        Me.txtEADDRESS1.Size = New System.Drawing.Size(150, 20)
        Me.TabAssets1.Name = "TabAssets1"
        Me.TabAssets1.Text = "Assets 1"
        Me.TabAssets1.AutoScroll = True
        Me.TabAssets1.Controls.Add(Me.txtOTHER21)
        Me.TabAssets1.Controls.Add(Me.txtOTHER11)
        Me.TabAssets1.Controls.Add(Me.txtASSETSDATE21)
        Me.TabAssets1.Controls.Add(Me.txtASSETS21)
        Me.TabAssets1.Controls.Add(Me.Label61)
        Me.TabAssets1.Controls.Add(Me.Label62)
        Me.TabAssets1.Controls.Add(Me.Label68)
        Me.TabAssets1.Controls.Add(Me.Label67)
        Me.TabAssets1.Controls.Add(Me.Label60)
        Me.TabAssets1.Controls.Add(Me.Label63)
        Me.TabAssets1.Controls.Add(Me.txtASSETS11)
        Me.TabAssets1.Controls.Add(Me.txtASSETSDATE11)
        Me.TabAssets1.Controls.Add(Me.Label64)
        Me.TabAssets1.Controls.Add(Me.Label65)
        Me.TabAssets1.Controls.Add(Me.Label66)
        Me.TabAssets1.Controls.Add(Me.txtOTHER31)
        Me.TabAssets1.Controls.Add(Me.txtOTHER41)
        Me.TabAssets1.Controls.Add(Me.txtOtherDate41)
        Me.TabAssets1.Controls.Add(Me.Label251)
        Me.TabAssets1.Controls.Add(Me.txtOtherDate31)
        Me.TabAssets1.Controls.Add(Me.Label157)
        Me.TabAssets1.Controls.Add(Me.txtOtherDate21)
        Me.TabAssets1.Controls.Add(Me.Label154)
        Me.TabAssets1.Controls.Add(Me.txtOtherDate11)
        Me.TabAssets1.Controls.Add(Me.Label149)
        Me.TabAssets1.Controls.Add(Me.Label297)
        Me.TabAssets1.Controls.Add(Me.txtAccountValue)
        Me.Label61.Location = New System.Drawing.Point(628, 4)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(150, 20)
        Me.Label62.Location = New System.Drawing.Point(4, 29)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(150, 20)
        Me.Label68.Location = New System.Drawing.Point(160, 29)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(150, 20)
        Me.Label67.Location = New System.Drawing.Point(316, 29)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(150, 20)
        Me.tbcControl2.Location = New System.Drawing.Point(4, 4)
        Me.tbcControl2.Name = "tbcControl2"
        Me.tbcControl2.Size = New System.Drawing.Size(958, 400)
        Me.tbcControl2.Text = "tbc Control 2"
        Me.tbcControl2.Controls.Add(Me.TabEmploymentBanking2)
        Me.tbcControl2.Controls.Add(Me.TabAssets2)
        Me.tbcControl2.Controls.Add(Me.TabLetters2)
        Me.tbcControl2.Controls.Add(Me.TabUserDefinedD2)
        Me.tbcControl2.Controls.Add(Me.TabRemarks2)
        Me.TabEmploymentBanking2.Name = "TabEmploymentBanking2"
        Me.TabEmploymentBanking2.Text = "Employment Banking 2"
        Me.TabEmploymentBanking2.AutoScroll = True
        Me.TabEmploymentBanking2.Controls.Add(Me.txtEDATE2)
        Me.TabEmploymentBanking2.Controls.Add(Me.txtBADDRESS12)
        Me.TabEmploymentBanking2.Controls.Add(Me.txtENAME2)
        Me.TabEmploymentBanking2.Controls.Add(Me.txtBANKNAME12)
        Me.TabEmploymentBanking2.Controls.Add(Me.txtBANKDATE12)
        Me.TabEmploymentBanking2.Controls.Add(Me.txtACCOUNT12)
        Me.TabEmploymentBanking2.Controls.Add(Me.txtROUTINGNUMBER12)
        Me.TabEmploymentBanking2.Controls.Add(Me.txtEContact_Name2)
        Me.TabEmploymentBanking2.Controls.Add(Me.txtEPHONE2)
        Me.TabEmploymentBanking2.Controls.Add(Me.txtEADDRESS2)
        Me.TabEmploymentBanking2.Controls.Add(Me.txtBankPhone12)
        Me.TabEmploymentBanking2.Controls.Add(Me.cboEmployer2)
        Me.TabEmploymentBanking2.Controls.Add(Me.cboBank22)
        Me.TabEmploymentBanking2.Controls.Add(Me.cboBank12)
        Me.TabEmploymentBanking2.Controls.Add(Me.Label577)
        Me.TabEmploymentBanking2.Controls.Add(Me.txtBANKDATE22)
        Me.TabEmploymentBanking2.Controls.Add(Me.Label610)
        Me.TabEmploymentBanking2.Controls.Add(Me.txtBankPhone22)
        Me.TabEmploymentBanking2.Controls.Add(Me.txtACCOUNT22)
        Me.TabEmploymentBanking2.Controls.Add(Me.txtROUTINGNUMBER22)
        Me.TabEmploymentBanking2.Controls.Add(Me.txtBADDRESS22)
        Me.TabEmploymentBanking2.Controls.Add(Me.txtBANKNAME22)
        Me.TabEmploymentBanking2.Controls.Add(Me.cmdNewEmployOrBank2)
        Me.TabEmploymentBanking2.Controls.Add(Me.txtEmployID2)
        Me.TabEmploymentBanking2.Controls.Add(Me.txtBankID22)
        Me.TabEmploymentBanking2.Controls.Add(Me.txtBankID12)
        Me.TabAssets2.Name = "TabAssets2"
        Me.TabAssets2.Text = "Assets 2"
        Me.TabAssets2.AutoScroll = True
        Me.TabAssets2.Controls.Add(Me.txtOTHER22)
        Me.TabAssets2.Controls.Add(Me.txtOTHER12)
        Me.TabAssets2.Controls.Add(Me.txtASSETSDATE12)
        Me.TabAssets2.Controls.Add(Me.txtASSETS12)
        Me.TabAssets2.Controls.Add(Me.txtOtherDate42)
        Me.TabAssets2.Controls.Add(Me.Label252)
        Me.TabAssets2.Controls.Add(Me.txtOtherDate32)
        Me.TabAssets2.Controls.Add(Me.Label254)
        Me.TabAssets2.Controls.Add(Me.txtOTHER32)
        Me.TabAssets2.Controls.Add(Me.txtOTHER42)
        Me.TabAssets2.Controls.Add(Me.txtASSETS22)
        Me.TabAssets2.Controls.Add(Me.txtASSETSDATE22)
        Me.TabAssets2.Controls.Add(Me.Label260)
        Me.TabAssets2.Controls.Add(Me.Label262)
        Me.TabAssets2.Controls.Add(Me.txtOtherDate22)
        Me.TabAssets2.Controls.Add(Me.Label265)
        Me.TabAssets2.Controls.Add(Me.Label266)
        Me.TabAssets2.Controls.Add(Me.txtOtherDate12)
        Me.TabLetters1.Name = "TabLetters1"
        Me.TabLetters1.Text = "Letters 1"
        Me.TabLetters1.AutoScroll = True
        Me.TabLetters1.Controls.Add(Me.PanelLetter1)
        Me.TabLetters1.Controls.Add(Me.Label255)
        Me.TabLetters1.Controls.Add(Me.txtIDNumber1Letters)
        Me.TabLetters1.Controls.Add(Me.lbl264)
        Me.TabLetters1.Controls.Add(Me.lbl267)
        Me.TabLetters1.Controls.Add(Me.txtAccountNumber1Letters)
        Me.TabLetters1.Controls.Add(Me.lbl272)
        Me.TabLetters1.Controls.Add(Me.lbl273)
        Me.TabLetters1.Controls.Add(Me.txtPaymentStartDate1)
        Me.TabLetters1.Controls.Add(Me.txtPaymentAmount1)
        Me.TabLetters1.Controls.Add(Me.Label98)
        Me.TabLetters1.Controls.Add(Me.lbl99)
        Me.TabLetters1.Controls.Add(Me.lbl100)
        Me.TabLetters1.Controls.Add(Me.lbl101)
        Me.TabLetters1.Controls.Add(Me.Label102)
        Me.TabLetters1.Controls.Add(Me.lbl103)
        Me.TabLetters1.Controls.Add(Me.lbl104)
        Me.TabLetters1.Controls.Add(Me.lbl105)
        Me.TabLetters1.Controls.Add(Me.lbl106)
        Me.TabLetters1.Controls.Add(Me.chkNeedLetter021)
        Me.TabLetters1.Controls.Add(Me.chkNeedLetter031)
        Me.TabLetters1.Controls.Add(Me.chkNeedLetter041)
        Me.TabLetters1.Controls.Add(Me.chkNeedLetter051)
        Me.TabLetters1.Controls.Add(Me.chkNeedLetter061)
        Me.TabLetters1.Controls.Add(Me.chkNeedLetter071)
        Me.TabLetters1.Controls.Add(Me.chkNeedLetter081)
        Me.TabLetters1.Controls.Add(Me.chkNeedLetter091)
        Me.TabLetters1.Controls.Add(Me.chkNeedLetter101)
        Me.TabLetters1.Controls.Add(Me.txtDueDate081)
        Me.TabLetters1.Controls.Add(Me.txtDueDate091)
        Me.TabLetters1.Controls.Add(Me.txtDueDate101)
        Me.TabLetters1.Controls.Add(Me.txtDueDate061)
        Me.TabLetters1.Controls.Add(Me.txtDueDate071)
        Me.TabLetters1.Controls.Add(Me.txtDueDate031)
        Me.TabLetters1.Controls.Add(Me.txtDueDate041)
        Me.TabLetters1.Controls.Add(Me.txtDueDate051)
        Me.TabLetters1.Controls.Add(Me.txtDueDate011)
        Me.TabLetters1.Controls.Add(Me.txtDueDate021)
        Me.TabLetters1.Controls.Add(Me.lblPrintedDate021)
        Me.TabLetters1.Controls.Add(Me.lblPrintedDate031)
        Me.TabLetters1.Controls.Add(Me.lblPrintedDate041)
        Me.TabLetters1.Controls.Add(Me.lblPrintedDate051)
        Me.TabLetters1.Controls.Add(Me.lblPrintedDate061)
        Me.TabLetters1.Controls.Add(Me.lblPrintedDate101)
        Me.TabLetters1.Controls.Add(Me.lblPrintedDate091)
        Me.TabLetters1.Controls.Add(Me.lblPrintedDate081)
        Me.TabLetters1.Controls.Add(Me.lblPrintedDate071)
        Me.TabLetters1.Controls.Add(Me.lblPrintedDate011)
        Me.TabLetters1.Controls.Add(Me.chkLetter011)
        Me.TabLetters1.Controls.Add(Me.chkLetter021)
        Me.TabLetters1.Controls.Add(Me.chkLetter031)
        Me.TabLetters1.Controls.Add(Me.chkLetter041)
        Me.TabLetters1.Controls.Add(Me.chkLetter051)
        Me.TabLetters1.Controls.Add(Me.chkLetter101)
        Me.TabLetters1.Controls.Add(Me.chkLetter071)
        Me.TabLetters1.Controls.Add(Me.chkLetter091)
        Me.TabLetters1.Controls.Add(Me.chkLetter081)
        Me.TabLetters1.Controls.Add(Me.txtToPrintDate031)
        Me.TabLetters1.Controls.Add(Me.txtToPrintDate041)
        Me.TabLetters1.Controls.Add(Me.txtToPrintDate051)
        Me.TabLetters1.Controls.Add(Me.txtToPrintDate011)
        Me.TabLetters1.Controls.Add(Me.txtToPrintDate061)
        Me.TabLetters1.Controls.Add(Me.txtToPrintDate071)
        Me.TabLetters1.Controls.Add(Me.txtToPrintDate081)
        Me.TabLetters1.Controls.Add(Me.txtToPrintDate091)
        Me.TabLetters1.Controls.Add(Me.txtToPrintDate101)
        Me.TabLetters1.Controls.Add(Me.chkLetter061)
        Me.TabLetters1.Controls.Add(Me.txtToPrintDate021)
        Me.TabLetters1.Controls.Add(Me.rdoMonthly1)
        Me.TabLetters1.Controls.Add(Me.rdoDays1)
        Me.TabLetters1.Controls.Add(Me.Label107)
        Me.TabLetters1.Controls.Add(Me.Label108)
        Me.TabLetters1.Controls.Add(Me.Label109)
        Me.TabLetters1.Controls.Add(Me.Label110)
        Me.TabLetters1.Controls.Add(Me.Label111)
        Me.TabLetters1.Controls.Add(Me.Label112)
        Me.TabLetters1.Controls.Add(Me.Label113)
        Me.TabLetters1.Controls.Add(Me.Label114)
        Me.TabLetters1.Controls.Add(Me.Label115)
        Me.TabLetters1.Controls.Add(Me.Label116)
        Me.TabLetters1.Controls.Add(Me.Label117)
        Me.TabLetters1.Controls.Add(Me.Label118)
        Me.TabLetters1.Controls.Add(Me.Label119)
        Me.TabLetters1.Controls.Add(Me.Label120)
        Me.TabLetters1.Controls.Add(Me.Label121)
        Me.TabLetters1.Controls.Add(Me.Label122)
        Me.TabLetters1.Controls.Add(Me.Label123)
        Me.TabLetters1.Controls.Add(Me.Label124)
        Me.TabLetters1.Controls.Add(Me.Label125)
        Me.TabLetters1.Controls.Add(Me.Label126)
        Me.TabLetters1.Controls.Add(Me.Label127)
        Me.TabLetters1.Controls.Add(Me.Label128)
        Me.TabLetters1.Controls.Add(Me.Label129)
        Me.TabLetters1.Controls.Add(Me.Label130)
        Me.TabLetters1.Controls.Add(Me.cmdResetDates1)
        Me.TabLetters1.Controls.Add(Me.lbl131)
        Me.TabLetters1.Controls.Add(Me.txtNumberofDays1)
        Me.TabLetters1.Controls.Add(Me.Label132)
        Me.TabLetters1.Controls.Add(Me.chkNeedLetter111)
        Me.TabLetters1.Controls.Add(Me.txtDueDate111)
        Me.TabLetters1.Controls.Add(Me.lblPrintedDate111)
        Me.TabLetters1.Controls.Add(Me.chkLetter111)
        Me.TabLetters1.Controls.Add(Me.txtToPrintDate111)
        Me.TabLetters1.Controls.Add(Me.Label268)
        Me.TabLetters1.Controls.Add(Me.txtLetterReviewDate1)
        Me.TabLetters1.Controls.Add(Me.Label269)
        Me.TabLetters1.Controls.Add(Me.Label270)
        Me.TabLetters1.Controls.Add(Me.Label143)
        Me.TabLetters1.Controls.Add(Me.lbl274)
        Me.TabLetters1.Controls.Add(Me.Label277)
        Me.TabLetters1.Controls.Add(Me.Label278)
        Me.TabLetters1.Controls.Add(Me.Label245)
        Me.TabLetters1.Controls.Add(Me.Label224)
        Me.TabLetters1.Controls.Add(Me.txtDueDate121)
        Me.TabLetters1.Controls.Add(Me.lblPrintedDate121)
        Me.TabLetters1.Controls.Add(Me.txtToPrintDate121)
        Me.TabLetters1.Controls.Add(Me.chkLetter121)
        Me.TabLetters1.Controls.Add(Me.chkNeedLetter121)
        Me.TabLetters1.Controls.Add(Me.chkNeedLetter011)
        Me.TabLetters1.Controls.Add(Me.txtLetterSettle1)
        Me.TabLetters1.Controls.Add(Me.txtLetterSettlePer1)
        Me.TabLetters1.Controls.Add(Me.cmdNote2Debtor1)
        Me.TabLetters1.Controls.Add(Me.Panel7)
        Me.TabLetters1.Controls.Add(Me.PickerLetters1_1)
        Me.TabLetters1.Controls.Add(Me.PickerLetters2_1)
        Me.TabLetters1.Controls.Add(Me.chkPayroll011)
        Me.TabLetters1.Controls.Add(Me.chkPayroll021)
        Me.TabLetters1.Controls.Add(Me.chkPayroll031)
        Me.TabLetters1.Controls.Add(Me.chkPayroll041)
        Me.TabLetters1.Controls.Add(Me.chkPayroll051)
        Me.TabLetters1.Controls.Add(Me.chkPayroll061)
        Me.TabLetters1.Controls.Add(Me.chkPayroll081)
        Me.TabLetters1.Controls.Add(Me.chkPayroll091)
        Me.TabLetters1.Controls.Add(Me.chkPayroll101)
        Me.TabLetters1.Controls.Add(Me.chkPayroll111)
        Me.TabLetters1.Controls.Add(Me.chkPayroll121)
        Me.TabLetters1.Controls.Add(Me.Label621)
        Me.TabLetters1.Controls.Add(Me.chkPayroll071)
        Me.TabLetters1.Controls.Add(Me.Label622)
        Me.TabLetters1.Controls.Add(Me.Label624)
        Me.TabLetters1.Controls.Add(Me.lbl623)
        Me.TabLetters1.Controls.Add(Me.txtPayrollPrint121)
        Me.TabLetters1.Controls.Add(Me.txtPayrollDue061)
        Me.TabLetters1.Controls.Add(Me.txtPayrollPrint061)
        Me.TabLetters1.Controls.Add(Me.txtPayrollDue051)
        Me.TabLetters1.Controls.Add(Me.txtPayrollPrint051)
        Me.TabLetters1.Controls.Add(Me.txtPayrollDue041)
        Me.TabLetters1.Controls.Add(Me.txtPayrollPrint041)
        Me.TabLetters1.Controls.Add(Me.txtPayrollPrint031)
        Me.TabLetters1.Controls.Add(Me.txtPayrollDue101)
        Me.TabLetters1.Controls.Add(Me.txtPayrollPrint091)
        Me.TabLetters1.Controls.Add(Me.txtPayrollPrint101)
        Me.TabLetters1.Controls.Add(Me.txtPayrollDue031)
        Me.TabLetters1.Controls.Add(Me.txtPayrollDue021)
        Me.TabLetters1.Controls.Add(Me.txtPayrollPrint021)
        Me.TabLetters1.Controls.Add(Me.txtPayrollDue011)
        Me.TabLetters1.Controls.Add(Me.txtPayrollPrint011)
        Me.TabLetters1.Controls.Add(Me.txtPayrollDue121)
        Me.TabLetters1.Controls.Add(Me.txtPayrollDue111)
        Me.TabLetters1.Controls.Add(Me.txtPayrollDue071)
        Me.TabLetters1.Controls.Add(Me.txtPayrollPrint071)
        Me.TabLetters1.Controls.Add(Me.txtPayrollDue081)
        Me.TabLetters1.Controls.Add(Me.txtPayrollPrint081)
        Me.TabLetters1.Controls.Add(Me.txtPayrollDue091)
        Me.TabLetters1.Controls.Add(Me.txtPayrollPrint111)
        Me.TabLetters1.Controls.Add(Me.txtLastDueDate1)
        Me.TabLetters1.Controls.Add(Me.lbl625)
        Me.TabLetters1.Controls.Add(Me.lbl626)
        Me.TabLetters1.Controls.Add(Me.Label17)
        Me.TabLetters1.Controls.Add(Me.Label51)
        Me.TabLetters1.Controls.Add(Me.lbl72A)
        Me.TabLetters1.Controls.Add(Me.cmdSend1)
        Me.TabLetters2.Name = "TabLetters2"
        Me.TabLetters2.Text = "Letters 2"
        Me.TabLetters2.AutoScroll = True
        Me.TabLetters2.Controls.Add(Me.PanelLetter2)
        Me.TabLetters2.Controls.Add(Me.txtIDNumber2Letters)
        Me.TabLetters2.Controls.Add(Me.txtAccountNumber2Letters)
        Me.TabLetters2.Controls.Add(Me.Label69)
        Me.TabLetters2.Controls.Add(Me.Label70)
        Me.TabLetters2.Controls.Add(Me.Label71)
        Me.TabLetters2.Controls.Add(Me.txtPaymentAmount2)
        Me.TabLetters2.Controls.Add(Me.lbl72)
        Me.TabLetters2.Controls.Add(Me.txtPaymentStartDate2)
        Me.TabLetters2.Controls.Add(Me.chkLetter122)
        Me.TabLetters2.Controls.Add(Me.chkLetter022)
        Me.TabLetters2.Controls.Add(Me.chkLetter032)
        Me.TabLetters2.Controls.Add(Me.chkLetter042)
        Me.TabLetters2.Controls.Add(Me.chkLetter052)
        Me.TabLetters2.Controls.Add(Me.chkLetter102)
        Me.TabLetters2.Controls.Add(Me.chkLetter072)
        Me.TabLetters2.Controls.Add(Me.chkLetter092)
        Me.TabLetters2.Controls.Add(Me.chkLetter082)
        Me.TabLetters2.Controls.Add(Me.txtToPrintDate032)
        Me.TabLetters2.Controls.Add(Me.txtToPrintDate042)
        Me.TabLetters2.Controls.Add(Me.txtToPrintDate052)
        Me.TabLetters2.Controls.Add(Me.txtToPrintDate122)
        Me.TabLetters2.Controls.Add(Me.txtToPrintDate062)
        Me.TabLetters2.Controls.Add(Me.txtToPrintDate072)
        Me.TabLetters2.Controls.Add(Me.txtToPrintDate082)
        Me.TabLetters2.Controls.Add(Me.txtToPrintDate092)
        Me.TabLetters2.Controls.Add(Me.txtToPrintDate102)
        Me.TabLetters2.Controls.Add(Me.chkLetter062)
        Me.TabLetters2.Controls.Add(Me.txtToPrintDate022)
        Me.TabLetters2.Controls.Add(Me.lblPrintedDate022)
        Me.TabLetters2.Controls.Add(Me.lblPrintedDate032)
        Me.TabLetters2.Controls.Add(Me.lblPrintedDate042)
        Me.TabLetters2.Controls.Add(Me.lblPrintedDate052)
        Me.TabLetters2.Controls.Add(Me.lblPrintedDate062)
        Me.TabLetters2.Controls.Add(Me.lblPrintedDate102)
        Me.TabLetters2.Controls.Add(Me.lblPrintedDate092)
        Me.TabLetters2.Controls.Add(Me.lblPrintedDate082)
        Me.TabLetters2.Controls.Add(Me.lblPrintedDate072)
        Me.TabLetters2.Controls.Add(Me.lblPrintedDate122)
        Me.TabLetters2.Controls.Add(Me.txtDueDate082)
        Me.TabLetters2.Controls.Add(Me.txtDueDate092)
        Me.TabLetters2.Controls.Add(Me.txtDueDate102)
        Me.TabLetters2.Controls.Add(Me.txtDueDate062)
        Me.TabLetters2.Controls.Add(Me.txtDueDate072)
        Me.TabLetters2.Controls.Add(Me.txtDueDate032)
        Me.TabLetters2.Controls.Add(Me.txtDueDate042)
        Me.TabLetters2.Controls.Add(Me.txtDueDate052)
        Me.TabLetters2.Controls.Add(Me.txtDueDate122)
        Me.TabLetters2.Controls.Add(Me.txtDueDate022)
        Me.TabLetters2.Controls.Add(Me.chkNeedLetter022)
        Me.TabLetters2.Controls.Add(Me.chkNeedLetter032)
        Me.TabLetters2.Controls.Add(Me.chkNeedLetter042)
        Me.TabLetters2.Controls.Add(Me.chkNeedLetter052)
        Me.TabLetters2.Controls.Add(Me.chkNeedLetter062)
        Me.TabLetters2.Controls.Add(Me.chkNeedLetter072)
        Me.TabLetters2.Controls.Add(Me.chkNeedLetter082)
        Me.TabLetters2.Controls.Add(Me.chkNeedLetter092)
        Me.TabLetters2.Controls.Add(Me.chkNeedLetter102)
        Me.TabLetters2.Controls.Add(Me.lbl75)
        Me.TabLetters2.Controls.Add(Me.lbl74)
        Me.TabLetters2.Controls.Add(Me.lbl73)
        Me.TabLetters2.Controls.Add(Me.lbl76)
        Me.TabLetters2.Controls.Add(Me.Label77)
        Me.TabLetters2.Controls.Add(Me.Label78)
        Me.TabLetters2.Controls.Add(Me.lbl79)
        Me.TabLetters2.Controls.Add(Me.lbl80)
        Me.TabLetters2.Controls.Add(Me.lbl81)
        Me.TabLetters2.Controls.Add(Me.cmdResetDates2)
        Me.TabLetters2.Controls.Add(Me.rdoMonthly2)
        Me.TabLetters2.Controls.Add(Me.rdoDays2)
        Me.TabLetters2.Controls.Add(Me.txtNumberofDays2)
        Me.TabLetters2.Controls.Add(Me.txtDueDate012)
        Me.TabLetters2.Controls.Add(Me.lblPrintedDate012)
        Me.TabLetters2.Controls.Add(Me.chkLetter012)
        Me.TabLetters2.Controls.Add(Me.chkNeedLetter112)
        Me.TabLetters2.Controls.Add(Me.txtDueDate112)
        Me.TabLetters2.Controls.Add(Me.lblPrintedDate112)
        Me.TabLetters2.Controls.Add(Me.chkLetter112)
        Me.TabLetters2.Controls.Add(Me.txtToPrintDate112)
        Me.TabLetters2.Controls.Add(Me.txtToPrintDate012)
        Me.TabLetters2.Controls.Add(Me.txtLetterReviewDate2)
        Me.TabLetters2.Controls.Add(Me.chkNeedLetter122)
        Me.TabLetters2.Controls.Add(Me.chkNeedLetter012)
        Me.TabLetters2.Controls.Add(Me.cmdNote2Debtor2)
        Me.TabLetters2.Controls.Add(Me.txtLetterSettle2)
        Me.TabLetters2.Controls.Add(Me.txtLetterSettlePer2)
        Me.TabLetters2.Controls.Add(Me.Panel6)
        Me.TabLetters2.Controls.Add(Me.PickerLetters1_2)
        Me.TabLetters2.Controls.Add(Me.PickerLetters2_2)
        Me.TabLetters2.Controls.Add(Me.chkPayroll082)
        Me.TabLetters2.Controls.Add(Me.chkPayroll092)
        Me.TabLetters2.Controls.Add(Me.chkPayroll102)
        Me.TabLetters2.Controls.Add(Me.chkPayroll112)
        Me.TabLetters2.Controls.Add(Me.chkPayroll122)
        Me.TabLetters2.Controls.Add(Me.chkPayroll072)
        Me.TabLetters2.Controls.Add(Me.chkPayroll022)
        Me.TabLetters2.Controls.Add(Me.chkPayroll032)
        Me.TabLetters2.Controls.Add(Me.chkPayroll042)
        Me.TabLetters2.Controls.Add(Me.chkPayroll052)
        Me.TabLetters2.Controls.Add(Me.chkPayroll062)
        Me.TabLetters2.Controls.Add(Me.chkPayroll012)
        Me.TabLetters2.Controls.Add(Me.txtPayrollPrint092)
        Me.TabLetters2.Controls.Add(Me.txtPayrollDue092)
        Me.TabLetters2.Controls.Add(Me.txtPayrollPrint082)
        Me.TabLetters2.Controls.Add(Me.txtPayrollDue082)
        Me.TabLetters2.Controls.Add(Me.txtPayrollPrint072)
        Me.TabLetters2.Controls.Add(Me.txtPayrollDue072)
        Me.TabLetters2.Controls.Add(Me.txtPayrollPrint032)
        Me.TabLetters2.Controls.Add(Me.txtPayrollDue032)
        Me.TabLetters2.Controls.Add(Me.txtPayrollPrint022)
        Me.TabLetters2.Controls.Add(Me.txtPayrollDue022)
        Me.TabLetters2.Controls.Add(Me.txtPayrollDue012)
        Me.TabLetters2.Controls.Add(Me.txtPayrollPrint012)
        Me.TabLetters2.Controls.Add(Me.txtPayrollPrint062)
        Me.TabLetters2.Controls.Add(Me.txtPayrollDue062)
        Me.TabLetters2.Controls.Add(Me.txtPayrollPrint052)
        Me.TabLetters2.Controls.Add(Me.txtPayrollDue052)
        Me.TabLetters2.Controls.Add(Me.txtPayrollPrint042)
        Me.TabLetters2.Controls.Add(Me.txtPayrollDue042)
        Me.TabLetters2.Controls.Add(Me.txtPayrollPrint122)
        Me.TabLetters2.Controls.Add(Me.txtPayrollDue122)
        Me.TabLetters2.Controls.Add(Me.txtPayrollPrint112)
        Me.TabLetters2.Controls.Add(Me.txtPayrollDue112)
        Me.TabLetters2.Controls.Add(Me.txtPayrollPrint102)
        Me.TabLetters2.Controls.Add(Me.txtPayrollDue102)
        Me.TabLetters2.Controls.Add(Me.txtLastDueDate2)
        Me.TabLetters2.Controls.Add(Me.cmdSend2)
        Me.Label69.Location = New System.Drawing.Point(640, 4)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(150, 20)
        Me.txtPaymentStartDate1.Location = New System.Drawing.Point(4, 64)
        Me.txtPaymentStartDate1.Name = "txtPaymentStartDate1"
        Me.txtPaymentStartDate1.Size = New System.Drawing.Size(150, 20)
        Me.Label70.Location = New System.Drawing.Point(4, 39)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(150, 20)
        Me.txtPaymentAmount1.Location = New System.Drawing.Point(160, 64)
        Me.txtPaymentAmount1.Name = "txtPaymentAmount1"
        Me.txtPaymentAmount1.Size = New System.Drawing.Size(150, 20)
        Me.Label71.Location = New System.Drawing.Point(160, 39)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(150, 20)
        Me.Label71.Text = "Payment Amount 2"
        Me.txtPaymentAmount2.Location = New System.Drawing.Point(316, 39)
        Me.txtPaymentAmount2.Name = "txtPaymentAmount2"
        Me.txtPaymentAmount2.Size = New System.Drawing.Size(150, 20)
        Me.lbl72.Location = New System.Drawing.Point(472, 39)
        Me.lbl72.Name = "lbl72"
        Me.lbl72.Size = New System.Drawing.Size(164, 20)
        Me.lbl72.Text = "Payment Start Date 2"
        Me.txtPaymentStartDate2.Location = New System.Drawing.Point(642, 39)
        Me.txtPaymentStartDate2.Name = "txtPaymentStartDate2"
        Me.txtPaymentStartDate2.Size = New System.Drawing.Size(150, 20)
        Me.chkLetter122.Location = New System.Drawing.Point(4, 64)
        Me.chkLetter122.Name = "chkLetter122"
        Me.chkLetter122.Size = New System.Drawing.Size(150, 20)
        Me.chkLetter122.Text = "Letter 122"
        Me.chkLetter022.Location = New System.Drawing.Point(160, 64)
        Me.chkLetter022.Name = "chkLetter022"
        Me.chkLetter022.Size = New System.Drawing.Size(150, 20)
        Me.chkLetter022.Text = "Letter 022"
        Me.chkLetter032.Location = New System.Drawing.Point(316, 64)
        Me.chkLetter032.Name = "chkLetter032"
        Me.chkLetter032.Size = New System.Drawing.Size(150, 20)
        Me.chkLetter032.Text = "Letter 032"
        Me.chkLetter042.Location = New System.Drawing.Point(472, 64)
        Me.chkLetter042.Name = "chkLetter042"
        Me.chkLetter042.Size = New System.Drawing.Size(150, 20)
        Me.chkLetter042.Text = "Letter 042"
        Me.chkLetter052.Location = New System.Drawing.Point(628, 64)
        Me.chkLetter052.Name = "chkLetter052"
        Me.chkLetter052.Size = New System.Drawing.Size(150, 20)
        Me.chkLetter052.Text = "Letter 052"
        Me.chkLetter102.Location = New System.Drawing.Point(4, 89)
        Me.chkLetter102.Name = "chkLetter102"
        Me.chkLetter102.Size = New System.Drawing.Size(150, 20)
        Me.chkLetter102.Text = "Letter 102"
        Me.chkLetter072.Location = New System.Drawing.Point(160, 89)
        Me.chkLetter072.Name = "chkLetter072"
        Me.chkLetter072.Size = New System.Drawing.Size(150, 20)
        Me.chkLetter072.Text = "Letter 072"
        Me.chkLetter092.Location = New System.Drawing.Point(316, 89)
        Me.chkLetter092.Name = "chkLetter092"
        Me.chkLetter092.Size = New System.Drawing.Size(150, 20)
        Me.chkLetter092.Text = "Letter 092"
        Me.chkLetter082.Location = New System.Drawing.Point(472, 89)
        Me.chkLetter082.Name = "chkLetter082"
        Me.chkLetter082.Size = New System.Drawing.Size(150, 20)
        Me.chkLetter082.Text = "Letter 082"
        Me.txtToPrintDate032.Location = New System.Drawing.Point(628, 89)
        Me.txtToPrintDate032.Name = "txtToPrintDate032"
        Me.txtToPrintDate032.Size = New System.Drawing.Size(150, 20)
        Me.txtToPrintDate042.Location = New System.Drawing.Point(4, 114)
        Me.txtToPrintDate042.Name = "txtToPrintDate042"
        Me.txtToPrintDate042.Size = New System.Drawing.Size(150, 20)
        Me.txtToPrintDate052.Location = New System.Drawing.Point(160, 114)
        Me.txtToPrintDate052.Name = "txtToPrintDate052"
        Me.txtToPrintDate052.Size = New System.Drawing.Size(150, 20)
        Me.txtToPrintDate122.Location = New System.Drawing.Point(316, 114)
        Me.txtToPrintDate122.Name = "txtToPrintDate122"
        Me.txtToPrintDate122.Size = New System.Drawing.Size(150, 20)
        Me.txtToPrintDate062.Location = New System.Drawing.Point(472, 114)
        Me.txtToPrintDate062.Name = "txtToPrintDate062"
        Me.txtToPrintDate062.Size = New System.Drawing.Size(150, 20)
        Me.txtToPrintDate072.Location = New System.Drawing.Point(628, 114)
        Me.txtToPrintDate072.Name = "txtToPrintDate072"
        Me.txtToPrintDate072.Size = New System.Drawing.Size(150, 20)
        Me.txtToPrintDate082.Location = New System.Drawing.Point(4, 139)
        Me.txtToPrintDate082.Name = "txtToPrintDate082"
        Me.txtToPrintDate082.Size = New System.Drawing.Size(150, 20)
        Me.txtToPrintDate092.Location = New System.Drawing.Point(160, 139)
        Me.txtToPrintDate092.Name = "txtToPrintDate092"
        Me.txtToPrintDate092.Size = New System.Drawing.Size(150, 20)
        Me.txtToPrintDate102.Location = New System.Drawing.Point(316, 139)
        Me.txtToPrintDate102.Name = "txtToPrintDate102"
        Me.txtToPrintDate102.Size = New System.Drawing.Size(150, 20)
        Me.chkLetter062.Location = New System.Drawing.Point(472, 139)
        Me.chkLetter062.Name = "chkLetter062"
        Me.chkLetter062.Size = New System.Drawing.Size(150, 20)
        Me.chkLetter062.Text = "Letter 062"
        Me.txtToPrintDate022.Location = New System.Drawing.Point(628, 139)
        Me.txtToPrintDate022.Name = "txtToPrintDate022"
        Me.txtToPrintDate022.Size = New System.Drawing.Size(150, 20)
        Me.lblPrintedDate022.Location = New System.Drawing.Point(4, 164)
        Me.lblPrintedDate022.Name = "lblPrintedDate022"
        Me.lblPrintedDate022.Size = New System.Drawing.Size(150, 20)
        Me.lblPrintedDate022.Text = ""
        Me.lblPrintedDate032.Location = New System.Drawing.Point(160, 164)
        Me.lblPrintedDate032.Name = "lblPrintedDate032"
        Me.lblPrintedDate032.Size = New System.Drawing.Size(150, 20)
        Me.lblPrintedDate032.Text = ""
        Me.lblPrintedDate042.Location = New System.Drawing.Point(316, 164)
        Me.lblPrintedDate042.Name = "lblPrintedDate042"
        Me.lblPrintedDate042.Size = New System.Drawing.Size(150, 20)
        Me.lblPrintedDate042.Text = ""
        Me.lblPrintedDate052.Location = New System.Drawing.Point(472, 164)
        Me.lblPrintedDate052.Name = "lblPrintedDate052"
        Me.lblPrintedDate052.Size = New System.Drawing.Size(150, 20)
        Me.lblPrintedDate052.Text = ""
        Me.lblPrintedDate062.Location = New System.Drawing.Point(628, 164)
        Me.lblPrintedDate062.Name = "lblPrintedDate062"
        Me.lblPrintedDate062.Size = New System.Drawing.Size(150, 20)
        Me.lblPrintedDate062.Text = ""
        Me.lblPrintedDate102.Location = New System.Drawing.Point(4, 189)
        Me.lblPrintedDate102.Name = "lblPrintedDate102"
        Me.lblPrintedDate102.Size = New System.Drawing.Size(150, 20)
        Me.lblPrintedDate102.Text = ""
        Me.lblPrintedDate092.Location = New System.Drawing.Point(160, 189)
        Me.lblPrintedDate092.Name = "lblPrintedDate092"
        Me.lblPrintedDate092.Size = New System.Drawing.Size(150, 20)
        Me.lblPrintedDate092.Text = ""
        Me.lblPrintedDate082.Location = New System.Drawing.Point(316, 189)
        Me.lblPrintedDate082.Name = "lblPrintedDate082"
        Me.lblPrintedDate082.Size = New System.Drawing.Size(150, 20)
        Me.lblPrintedDate082.Text = ""
        Me.lblPrintedDate072.Location = New System.Drawing.Point(472, 189)
        Me.lblPrintedDate072.Name = "lblPrintedDate072"
        Me.lblPrintedDate072.Size = New System.Drawing.Size(150, 20)
        Me.lblPrintedDate072.Text = ""
        Me.lblPrintedDate122.Location = New System.Drawing.Point(628, 189)
        Me.lblPrintedDate122.Name = "lblPrintedDate122"
        Me.lblPrintedDate122.Size = New System.Drawing.Size(150, 20)
        Me.lblPrintedDate122.Text = ""
        Me.txtDueDate082.Location = New System.Drawing.Point(4, 214)
        Me.txtDueDate082.Name = "txtDueDate082"
        Me.txtDueDate082.Size = New System.Drawing.Size(150, 20)
        Me.txtDueDate092.Location = New System.Drawing.Point(160, 214)
        Me.txtDueDate092.Name = "txtDueDate092"
        Me.txtDueDate092.Size = New System.Drawing.Size(150, 20)
        Me.txtDueDate102.Location = New System.Drawing.Point(316, 214)
        Me.txtDueDate102.Name = "txtDueDate102"
        Me.txtDueDate102.Size = New System.Drawing.Size(150, 20)
        Me.txtDueDate062.Location = New System.Drawing.Point(472, 214)
        Me.txtDueDate062.Name = "txtDueDate062"
        Me.txtDueDate062.Size = New System.Drawing.Size(150, 20)
        Me.txtDueDate072.Location = New System.Drawing.Point(628, 214)
        Me.txtDueDate072.Name = "txtDueDate072"
        Me.txtDueDate072.Size = New System.Drawing.Size(150, 20)
        Me.txtDueDate032.Location = New System.Drawing.Point(4, 239)
        Me.txtDueDate032.Name = "txtDueDate032"
        Me.txtDueDate032.Size = New System.Drawing.Size(150, 20)
        Me.txtDueDate042.Location = New System.Drawing.Point(160, 239)
        Me.txtDueDate042.Name = "txtDueDate042"
        Me.txtDueDate042.Size = New System.Drawing.Size(150, 20)
        Me.txtDueDate052.Location = New System.Drawing.Point(316, 239)
        Me.txtDueDate052.Name = "txtDueDate052"
        Me.txtDueDate052.Size = New System.Drawing.Size(150, 20)
        Me.txtDueDate122.Location = New System.Drawing.Point(472, 239)
        Me.txtDueDate122.Name = "txtDueDate122"
        Me.txtDueDate122.Size = New System.Drawing.Size(150, 20)
        Me.txtDueDate022.Location = New System.Drawing.Point(628, 239)
        Me.txtDueDate022.Name = "txtDueDate022"
        Me.txtDueDate022.Size = New System.Drawing.Size(150, 20)
        Me.chkNeedLetter022.Location = New System.Drawing.Point(4, 264)
        Me.chkNeedLetter022.Name = "chkNeedLetter022"
        Me.chkNeedLetter022.Size = New System.Drawing.Size(150, 20)
        Me.chkNeedLetter022.Text = "Need Letter 022"
        Me.chkNeedLetter032.Location = New System.Drawing.Point(160, 264)
        Me.chkNeedLetter032.Name = "chkNeedLetter032"
        Me.chkNeedLetter032.Size = New System.Drawing.Size(150, 20)
        Me.chkNeedLetter032.Text = "Need Letter 032"
        Me.chkNeedLetter042.Location = New System.Drawing.Point(316, 264)
        Me.chkNeedLetter042.Name = "chkNeedLetter042"
        Me.chkNeedLetter042.Size = New System.Drawing.Size(150, 20)
        Me.chkNeedLetter042.Text = "Need Letter 042"
        Me.chkNeedLetter052.Location = New System.Drawing.Point(472, 264)
        Me.chkNeedLetter052.Name = "chkNeedLetter052"
        Me.chkNeedLetter052.Size = New System.Drawing.Size(150, 20)
        Me.chkNeedLetter052.Text = "Need Letter 052"
        Me.chkNeedLetter062.Location = New System.Drawing.Point(628, 264)
        Me.chkNeedLetter062.Name = "chkNeedLetter062"
        Me.chkNeedLetter062.Size = New System.Drawing.Size(150, 20)
        Me.chkNeedLetter062.Text = "Need Letter 062"
        Me.chkNeedLetter072.Location = New System.Drawing.Point(4, 289)
        Me.chkNeedLetter072.Name = "chkNeedLetter072"
        Me.chkNeedLetter072.Size = New System.Drawing.Size(150, 20)
        Me.chkNeedLetter072.Text = "Need Letter 072"
        Me.chkNeedLetter082.Location = New System.Drawing.Point(160, 289)
        Me.chkNeedLetter082.Name = "chkNeedLetter082"
        Me.chkNeedLetter082.Size = New System.Drawing.Size(150, 20)
        Me.chkNeedLetter082.Text = "Need Letter 082"
        Me.chkNeedLetter092.Location = New System.Drawing.Point(316, 289)
        Me.chkNeedLetter092.Name = "chkNeedLetter092"
        Me.chkNeedLetter092.Size = New System.Drawing.Size(150, 20)
        Me.chkNeedLetter092.Text = "Need Letter 092"
        Me.chkNeedLetter102.Location = New System.Drawing.Point(472, 289)
        Me.chkNeedLetter102.Name = "chkNeedLetter102"
        Me.chkNeedLetter102.Size = New System.Drawing.Size(150, 20)
        Me.chkNeedLetter102.Text = "Need Letter 102"
        Me.lbl75.Location = New System.Drawing.Point(628, 289)
        Me.lbl75.Name = "lbl75"
        Me.lbl75.Size = New System.Drawing.Size(150, 20)
        Me.lbl74.Location = New System.Drawing.Point(4, 314)
        Me.lbl74.Name = "lbl74"
        Me.lbl74.Size = New System.Drawing.Size(150, 20)
        Me.lbl73.Location = New System.Drawing.Point(160, 314)
        Me.lbl73.Name = "lbl73"
        Me.lbl73.Size = New System.Drawing.Size(150, 20)
        Me.lbl76.Location = New System.Drawing.Point(316, 314)
        Me.lbl76.Name = "lbl76"
        Me.lbl76.Size = New System.Drawing.Size(150, 20)
        Me.Label77.Location = New System.Drawing.Point(472, 314)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(150, 20)
        Me.Label78.Location = New System.Drawing.Point(628, 314)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(150, 20)
        Me.lbl79.Location = New System.Drawing.Point(4, 339)
        Me.lbl79.Name = "lbl79"
        Me.lbl79.Size = New System.Drawing.Size(150, 20)
        Me.lbl80.Location = New System.Drawing.Point(160, 339)
        Me.lbl80.Name = "lbl80"
        Me.lbl80.Size = New System.Drawing.Size(150, 20)
        Me.lbl81.Location = New System.Drawing.Point(316, 339)
        Me.lbl81.Name = "lbl81"
        Me.lbl81.Size = New System.Drawing.Size(150, 20)
        Me.TabExpenses.Name = "TabExpenses"
        Me.TabExpenses.Text = "Expenses"
        Me.TabExpenses.AutoScroll = True
        Me.TabExpenses.Controls.Add(Me.lblTotalExpenses)
        Me.TabExpenses.Controls.Add(Me.txtExpenseMemo4)
        Me.TabExpenses.Controls.Add(Me.txtExpenseMemo5)
        Me.TabExpenses.Controls.Add(Me.txtExpenseMemo6)
        Me.TabExpenses.Controls.Add(Me.txtExpenseMemo7)
        Me.TabExpenses.Controls.Add(Me.txtExpenseMemo8)
        Me.TabExpenses.Controls.Add(Me.txtAPR1)
        Me.TabExpenses.Controls.Add(Me.Label82)
        Me.TabExpenses.Controls.Add(Me.chkChangeRate2)
        Me.TabExpenses.Controls.Add(Me.chkChangeRate3)
        Me.TabExpenses.Controls.Add(Me.chkChangeRate4)
        Me.TabExpenses.Controls.Add(Me.chkChangeRate1)
        Me.TabExpenses.Controls.Add(Me.txtAPR3)
        Me.TabExpenses.Controls.Add(Me.txtAPR4)
        Me.TabExpenses.Controls.Add(Me.Label83)
        Me.TabExpenses.Controls.Add(Me.txtAPR2)
        Me.TabExpenses.Controls.Add(Me.Label85)
        Me.TabExpenses.Controls.Add(Me.Label84)
        Me.TabExpenses.Controls.Add(Me.txtAPR5)
        Me.TabExpenses.Controls.Add(Me.chkChangeRate5)
        Me.TabExpenses.Controls.Add(Me.txtTempDate2)
        Me.TabExpenses.Controls.Add(Me.txtTempDate5)
        Me.TabExpenses.Controls.Add(Me.txtTempDate4)
        Me.TabExpenses.Controls.Add(Me.txtTempDate3)
        Me.TabExpenses.Controls.Add(Me.txtTempDate1)
        Me.TabExpenses.Controls.Add(Me.Label86)
        Me.TabExpenses.Controls.Add(Me.Label88)
        Me.TabExpenses.Controls.Add(Me.lblTotalPaidOJC)
        Me.TabExpenses.Controls.Add(Me.Label96)
        Me.TabExpenses.Controls.Add(Me.cmdViewAllPayments)
        Me.TabExpenses.Controls.Add(Me.txtExpenseDate15)
        Me.TabExpenses.Controls.Add(Me.txtExpenseMemo15)
        Me.TabExpenses.Controls.Add(Me.txtExpenseAmount15)
        Me.TabExpenses.Controls.Add(Me.txtExpenseDate14)
        Me.TabExpenses.Controls.Add(Me.txtExpenseMemo14)
        Me.TabExpenses.Controls.Add(Me.txtExpenseAmount14)
        Me.TabExpenses.Controls.Add(Me.txtExpenseDate13)
        Me.TabExpenses.Controls.Add(Me.txtExpenseMemo13)
        Me.TabExpenses.Controls.Add(Me.txtExpenseAmount13)
        Me.TabExpenses.Controls.Add(Me.txtExpenseDate12)
        Me.TabExpenses.Controls.Add(Me.txtExpenseMemo12)
        Me.TabExpenses.Controls.Add(Me.txtExpenseAmount12)
        Me.TabExpenses.Controls.Add(Me.txtExpenseDate11)
        Me.TabExpenses.Controls.Add(Me.txtExpenseMemo11)
        Me.TabExpenses.Controls.Add(Me.txtExpenseAmount11)
        Me.TabExpenses.Controls.Add(Me.txtExpenseDate10)
        Me.TabExpenses.Controls.Add(Me.txtExpenseMemo10)
        Me.TabExpenses.Controls.Add(Me.txtExpenseAmount10)
        Me.TabExpenses.Controls.Add(Me.txtExpenseDate9)
        Me.TabExpenses.Controls.Add(Me.txtExpenseMemo9)
        Me.TabExpenses.Controls.Add(Me.txtExpenseAmount9)
        Me.TabExpenses.Controls.Add(Me.Label94)
        Me.TabExpenses.Controls.Add(Me.chkCourtCostInterest)
        Me.TabExpenses.Controls.Add(Me.chkCompoundAPR)
        Me.TabExpenses.Controls.Add(Me.txtExpenseDate18)
        Me.TabExpenses.Controls.Add(Me.txtExpenseMemo18)
        Me.TabExpenses.Controls.Add(Me.txtExpenseAmount18)
        Me.TabExpenses.Controls.Add(Me.txtExpenseDate17)
        Me.TabExpenses.Controls.Add(Me.txtExpenseMemo17)
        Me.TabExpenses.Controls.Add(Me.txtExpenseAmount17)
        Me.TabExpenses.Controls.Add(Me.txtExpenseDate16)
        Me.TabExpenses.Controls.Add(Me.txtExpenseMemo16)
        Me.TabExpenses.Controls.Add(Me.txtExpenseAmount16)
        Me.TabExpenses.Controls.Add(Me.Panel14)
        Me.TabExpenses.Controls.Add(Me.PickExpenseDate1)
        Me.TabExpenses.Controls.Add(Me.PickExpenseDate18)
        Me.TabExpenses.Controls.Add(Me.PickExpenseDate17)
        Me.TabExpenses.Controls.Add(Me.PickExpenseDate16)
        Me.TabExpenses.Controls.Add(Me.PickExpenseDate15)
        Me.TabExpenses.Controls.Add(Me.PickExpenseDate14)
        Me.TabExpenses.Controls.Add(Me.PickExpenseDate13)
        Me.TabExpenses.Controls.Add(Me.PickExpenseDate12)
        Me.TabExpenses.Controls.Add(Me.PickExpenseDate11)
        Me.TabExpenses.Controls.Add(Me.PickExpenseDate10)
        Me.TabExpenses.Controls.Add(Me.PickExpenseDate9)
        Me.TabExpenses.Controls.Add(Me.PickExpenseDate8)
        Me.TabExpenses.Controls.Add(Me.PickExpenseDate7)
        Me.TabExpenses.Controls.Add(Me.PickExpenseDate6)
        Me.TabExpenses.Controls.Add(Me.PickExpenseDate5)
        Me.TabExpenses.Controls.Add(Me.PickExpenseDate4)
        Me.TabExpenses.Controls.Add(Me.PickExpenseDate3)
        Me.TabExpenses.Controls.Add(Me.PickExpenseDate2)
        Me.TabExpenses.Controls.Add(Me.cboExpenseMemo18)
        Me.TabExpenses.Controls.Add(Me.cboExpenseMemo01)
        Me.TabExpenses.Controls.Add(Me.cboExpenseMemo02)
        Me.TabExpenses.Controls.Add(Me.cboExpenseMemo03)
        Me.TabExpenses.Controls.Add(Me.cboExpenseMemo04)
        Me.TabExpenses.Controls.Add(Me.cboExpenseMemo05)
        Me.TabExpenses.Controls.Add(Me.cboExpenseMemo06)
        Me.TabExpenses.Controls.Add(Me.cboExpenseMemo07)
        Me.TabExpenses.Controls.Add(Me.cboExpenseMemo08)
        Me.TabExpenses.Controls.Add(Me.cboExpenseMemo17)
        Me.TabExpenses.Controls.Add(Me.cboExpenseMemo16)
        Me.TabExpenses.Controls.Add(Me.cboExpenseMemo15)
        Me.TabExpenses.Controls.Add(Me.cboExpenseMemo14)
        Me.TabExpenses.Controls.Add(Me.cboExpenseMemo13)
        Me.TabExpenses.Controls.Add(Me.cboExpenseMemo12)
        Me.TabExpenses.Controls.Add(Me.cboExpenseMemo11)
        Me.TabExpenses.Controls.Add(Me.cboExpenseMemo10)
        Me.TabExpenses.Controls.Add(Me.cboExpenseMemo09)
        Me.TabExpenses.Controls.Add(Me.chkChargeOJC12)
        Me.TabExpenses.Controls.Add(Me.chkChargeOJC13)
        Me.TabExpenses.Controls.Add(Me.chkChargeOJC14)
        Me.TabExpenses.Controls.Add(Me.chkChargeOJC15)
        Me.TabExpenses.Controls.Add(Me.chkChargeOJC11)
        Me.TabExpenses.Controls.Add(Me.chkChargeOJC16)
        Me.TabExpenses.Controls.Add(Me.chkChargeOJC17)
        Me.TabExpenses.Controls.Add(Me.chkChargeOJC18)
        Me.TabExpenses.Controls.Add(Me.chkChargeOJC20)
        Me.TabExpenses.Controls.Add(Me.chkChargeOJC21)
        Me.TabExpenses.Controls.Add(Me.chkChargeOJC22)
        Me.TabExpenses.Controls.Add(Me.chkChargeOJC23)
        Me.TabExpenses.Controls.Add(Me.chkChargeOJC24)
        Me.TabExpenses.Controls.Add(Me.chkChargeOJC25)
        Me.TabExpenses.Controls.Add(Me.chkChargeOJC26)
        Me.TabExpenses.Controls.Add(Me.chkChargeOJC27)
        Me.TabExpenses.Controls.Add(Me.chkChargeOJC28)
        Me.TabExpenses.Controls.Add(Me.chkChargeOJC29)
        Me.TabExpenses.Controls.Add(Me.chkChargeOJC30)
        Me.TabExpenses.Controls.Add(Me.chkChargeOJC31)
        Me.TabExpenses.Controls.Add(Me.chkChargeOJC32)
        Me.TabExpenses.Controls.Add(Me.chkChargeOJC01)
        Me.TabExpenses.Controls.Add(Me.chkChargeOJC02)
        Me.TabExpenses.Controls.Add(Me.chkChargeOJC03)
        Me.TabExpenses.Controls.Add(Me.chkChargeOJC04)
        Me.TabExpenses.Controls.Add(Me.chkChargeOJC05)
        Me.TabExpenses.Controls.Add(Me.chkChargeOJC06)
        Me.TabExpenses.Controls.Add(Me.chkChargeOJC07)
        Me.TabExpenses.Controls.Add(Me.chkChargeOJC08)
        Me.TabExpenses.Controls.Add(Me.chkChargeOJC09)
        Me.TabExpenses.Controls.Add(Me.chkChargeOJC10)
        Me.TabExpenses.Controls.Add(Me.chkChargeOJC19)
        Me.TabExpenses.Controls.Add(Me.Label626)
        Me.TabExpenses.Controls.Add(Me.lblTotalChargeExpenses)
        Me.TabExpenses.Controls.Add(Me.Label628)
        Me.TabExpenses.Controls.Add(Me.lblTotalChargeExpenses1)
        Me.TabExpenses.Controls.Add(Me.chkNoBillOJC)
        Me.TabExpenses.Controls.Add(Me.chkNoBillOJC2)
        Me.TabExpenses.Controls.Add(Me.Label219)
        Me.TabExpenses.Controls.Add(Me.Label104)
        Me.TabExpenses.Controls.Add(Me.Label80)
        Me.TabExpenses.Controls.Add(Me.Label264)
        Me.TabExpenses.Controls.Add(Me.Label241)
        Me.TabExpenses.Controls.Add(Me.chkBillOJCSeperate)
        Me.TabExpenses.Controls.Add(Me.txtExpenseAmount1)
        Me.TabExpenses.Controls.Add(Me.txtExpenseAmount2)
        Me.TabExpenses.Controls.Add(Me.txtExpenseAmount3)
        Me.TabExpenses.Controls.Add(Me.txtExpenseAmount4)
        Me.TabExpenses.Controls.Add(Me.txtExpenseAmount5)
        Me.TabExpenses.Controls.Add(Me.txtExpenseAmount6)
        Me.TabExpenses.Controls.Add(Me.txtExpenseAmount7)
        Me.TabExpenses.Controls.Add(Me.txtExpenseAmount8)
        Me.TabExpenses.Controls.Add(Me.txtExpenseMemo1)
        Me.TabExpenses.Controls.Add(Me.txtExpenseMemo2)
        Me.TabExpenses.Controls.Add(Me.txtExpenseMemo3)
        Me.TabExpenses.Controls.Add(Me.txtExpenseDate1)
        Me.TabExpenses.Controls.Add(Me.txtExpenseDate2)
        Me.TabExpenses.Controls.Add(Me.txtExpenseDate3)
        Me.TabExpenses.Controls.Add(Me.txtExpenseDate4)
        Me.TabExpenses.Controls.Add(Me.txtExpenseDate5)
        Me.TabExpenses.Controls.Add(Me.txtExpenseDate6)
        Me.TabExpenses.Controls.Add(Me.txtExpenseDate7)
        Me.TabExpenses.Controls.Add(Me.txtExpenseDate8)
        Me.txtAPR1.Location = New System.Drawing.Point(628, 542)
        Me.txtAPR1.Name = "txtAPR1"
        Me.txtAPR1.Size = New System.Drawing.Size(150, 20)
        Me.Label82.Location = New System.Drawing.Point(784, 542)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(150, 20)
        Me.chkChangeRate2.Location = New System.Drawing.Point(4, 567)
        Me.chkChangeRate2.Name = "chkChangeRate2"
        Me.chkChangeRate2.Size = New System.Drawing.Size(150, 20)
        Me.chkChangeRate2.Text = "Change Rate 2"
        Me.chkChangeRate3.Location = New System.Drawing.Point(160, 567)
        Me.chkChangeRate3.Name = "chkChangeRate3"
        Me.chkChangeRate3.Size = New System.Drawing.Size(150, 20)
        Me.chkChangeRate3.Text = "Change Rate 3"
        Me.chkChangeRate4.Location = New System.Drawing.Point(316, 567)
        Me.chkChangeRate4.Name = "chkChangeRate4"
        Me.chkChangeRate4.Size = New System.Drawing.Size(150, 20)
        Me.chkChangeRate4.Text = "Change Rate 4"
        Me.chkChangeRate1.Location = New System.Drawing.Point(472, 567)
        Me.chkChangeRate1.Name = "chkChangeRate1"
        Me.chkChangeRate1.Size = New System.Drawing.Size(150, 20)
        Me.chkChangeRate1.Text = "Change Rate 1"
        Me.txtAPR3.Location = New System.Drawing.Point(628, 567)
        Me.txtAPR3.Name = "txtAPR3"
        Me.txtAPR3.Size = New System.Drawing.Size(150, 20)
        Me.txtAPR4.Location = New System.Drawing.Point(784, 567)
        Me.txtAPR4.Name = "txtAPR4"
        Me.txtAPR4.Size = New System.Drawing.Size(150, 20)
        Me.Label83.Location = New System.Drawing.Point(4, 592)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(150, 20)
        Me.Label83.Text = "APR 2"
        Me.txtAPR2.Location = New System.Drawing.Point(160, 592)
        Me.txtAPR2.Name = "txtAPR2"
        Me.txtAPR2.Size = New System.Drawing.Size(150, 20)
        Me.Label85.Location = New System.Drawing.Point(316, 592)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(150, 20)
        Me.Label84.Location = New System.Drawing.Point(472, 592)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(150, 20)
        Me.Label84.Text = "APR 5"
        Me.txtAPR5.Location = New System.Drawing.Point(628, 592)
        Me.txtAPR5.Name = "txtAPR5"
        Me.txtAPR5.Size = New System.Drawing.Size(150, 20)
        Me.chkChangeRate5.Location = New System.Drawing.Point(784, 592)
        Me.chkChangeRate5.Name = "chkChangeRate5"
        Me.chkChangeRate5.Size = New System.Drawing.Size(150, 20)
        Me.chkChangeRate5.Text = "Change Rate 5"
        Me.txtTempDate2.Location = New System.Drawing.Point(4, 617)
        Me.txtTempDate2.Name = "txtTempDate2"
        Me.txtTempDate2.Size = New System.Drawing.Size(150, 20)
        Me.txtTempDate5.Location = New System.Drawing.Point(160, 617)
        Me.txtTempDate5.Name = "txtTempDate5"
        Me.txtTempDate5.Size = New System.Drawing.Size(150, 20)
        Me.txtTempDate4.Location = New System.Drawing.Point(316, 617)
        Me.txtTempDate4.Name = "txtTempDate4"
        Me.txtTempDate4.Size = New System.Drawing.Size(150, 20)
        Me.txtTempDate3.Location = New System.Drawing.Point(472, 617)
        Me.txtTempDate3.Name = "txtTempDate3"
        Me.txtTempDate3.Size = New System.Drawing.Size(150, 20)
        Me.txtTempDate1.Location = New System.Drawing.Point(628, 617)
        Me.txtTempDate1.Name = "txtTempDate1"
        Me.txtTempDate1.Size = New System.Drawing.Size(150, 20)
        Me.Label86.Location = New System.Drawing.Point(784, 617)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(150, 20)
        Me.Label88.Location = New System.Drawing.Point(4, 642)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(150, 20)
        Me.lblTotalPaidOJC.Location = New System.Drawing.Point(160, 642)
        Me.lblTotalPaidOJC.Name = "lblTotalPaidOJC"
        Me.lblTotalPaidOJC.Size = New System.Drawing.Size(150, 20)
        Me.lblTotalPaidOJC.Text = "Total Paid OJC"
        Me.Label96.Location = New System.Drawing.Point(316, 642)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(150, 20)
        Me.cmdViewAllPayments.Location = New System.Drawing.Point(472, 642)
        Me.cmdViewAllPayments.Name = "cmdViewAllPayments"
        Me.cmdViewAllPayments.Size = New System.Drawing.Size(150, 23)
        Me.cmdViewAllPayments.Text = "View All Payments"
        Me.txtExpenseDate15.Location = New System.Drawing.Point(628, 642)
        Me.txtExpenseDate15.Name = "txtExpenseDate15"
        Me.txtExpenseDate15.Size = New System.Drawing.Size(150, 20)
        Me.txtExpenseMemo15.Location = New System.Drawing.Point(784, 642)
        Me.txtExpenseMemo15.Name = "txtExpenseMemo15"
        Me.txtExpenseMemo15.Size = New System.Drawing.Size(150, 20)
        Me.txtExpenseAmount15.Location = New System.Drawing.Point(4, 670)
        Me.txtExpenseAmount15.Name = "txtExpenseAmount15"
        Me.txtExpenseAmount15.Size = New System.Drawing.Size(150, 20)
        Me.txtExpenseDate14.Location = New System.Drawing.Point(160, 670)
        Me.txtExpenseDate14.Name = "txtExpenseDate14"
        Me.txtExpenseDate14.Size = New System.Drawing.Size(150, 20)
        Me.txtExpenseMemo14.Location = New System.Drawing.Point(316, 670)
        Me.txtExpenseMemo14.Name = "txtExpenseMemo14"
        Me.txtExpenseMemo14.Size = New System.Drawing.Size(150, 20)
        Me.txtExpenseAmount14.Location = New System.Drawing.Point(472, 670)
        Me.txtExpenseAmount14.Name = "txtExpenseAmount14"
        Me.txtExpenseAmount14.Size = New System.Drawing.Size(150, 20)
        Me.txtExpenseDate13.Location = New System.Drawing.Point(628, 670)
        Me.txtExpenseDate13.Name = "txtExpenseDate13"
        Me.txtExpenseDate13.Size = New System.Drawing.Size(150, 20)
        Me.txtExpenseMemo13.Location = New System.Drawing.Point(784, 670)
        Me.txtExpenseMemo13.Name = "txtExpenseMemo13"
        Me.txtExpenseMemo13.Size = New System.Drawing.Size(150, 20)
        Me.txtExpenseAmount13.Location = New System.Drawing.Point(4, 695)
        Me.txtExpenseAmount13.Name = "txtExpenseAmount13"
        Me.txtExpenseAmount13.Size = New System.Drawing.Size(150, 20)
        Me.txtExpenseDate12.Location = New System.Drawing.Point(160, 695)
        Me.txtExpenseDate12.Name = "txtExpenseDate12"
        Me.txtExpenseDate12.Size = New System.Drawing.Size(150, 20)
        Me.txtExpenseMemo12.Location = New System.Drawing.Point(316, 695)
        Me.txtExpenseMemo12.Name = "txtExpenseMemo12"
        Me.txtExpenseMemo12.Size = New System.Drawing.Size(150, 20)
        Me.txtExpenseAmount12.Location = New System.Drawing.Point(472, 695)
        Me.txtExpenseAmount12.Name = "txtExpenseAmount12"
        Me.txtExpenseAmount12.Size = New System.Drawing.Size(150, 20)
        Me.txtExpenseDate11.Location = New System.Drawing.Point(628, 695)
        Me.txtExpenseDate11.Name = "txtExpenseDate11"
        Me.txtExpenseDate11.Size = New System.Drawing.Size(150, 20)
        Me.txtExpenseMemo11.Location = New System.Drawing.Point(784, 695)
        Me.txtExpenseMemo11.Name = "txtExpenseMemo11"
        Me.txtExpenseMemo11.Size = New System.Drawing.Size(150, 20)
        Me.txtExpenseAmount11.Location = New System.Drawing.Point(4, 720)
        Me.txtExpenseAmount11.Name = "txtExpenseAmount11"
        Me.txtExpenseAmount11.Size = New System.Drawing.Size(150, 20)
        Me.txtExpenseDate10.Location = New System.Drawing.Point(160, 720)
        Me.txtExpenseDate10.Name = "txtExpenseDate10"
        Me.txtExpenseDate10.Size = New System.Drawing.Size(150, 20)
        Me.txtExpenseMemo10.Location = New System.Drawing.Point(316, 720)
        Me.txtExpenseMemo10.Name = "txtExpenseMemo10"
        Me.txtExpenseMemo10.Size = New System.Drawing.Size(150, 20)
        Me.txtExpenseAmount10.Location = New System.Drawing.Point(472, 720)
        Me.txtExpenseAmount10.Name = "txtExpenseAmount10"
        Me.txtExpenseAmount10.Size = New System.Drawing.Size(150, 20)
        Me.txtExpenseDate9.Location = New System.Drawing.Point(628, 720)
        Me.txtExpenseDate9.Name = "txtExpenseDate9"
        Me.txtExpenseDate9.Size = New System.Drawing.Size(150, 20)
        Me.txtExpenseMemo9.Location = New System.Drawing.Point(784, 720)
        Me.txtExpenseMemo9.Name = "txtExpenseMemo9"
        Me.txtExpenseMemo9.Size = New System.Drawing.Size(150, 20)
        Me.txtExpenseAmount9.Location = New System.Drawing.Point(4, 745)
        Me.txtExpenseAmount9.Name = "txtExpenseAmount9"
        Me.txtExpenseAmount9.Size = New System.Drawing.Size(150, 20)
        Me.Label94.Location = New System.Drawing.Point(160, 745)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(150, 20)
        Me.txtCreditorsIDName1.Location = New System.Drawing.Point(316, 663)
        Me.txtCreditorsIDName1.Name = "txtCreditorsIDName1"
        Me.txtCreditorsIDName1.Size = New System.Drawing.Size(150, 20)
        Me.chkCourtCostInterest.Location = New System.Drawing.Point(316, 745)
        Me.chkCourtCostInterest.Name = "chkCourtCostInterest"
        Me.chkCourtCostInterest.Size = New System.Drawing.Size(157, 20)
        Me.chkCourtCostInterest.Text = "Court Cost Interest"
        Me.chkCompoundAPR.Location = New System.Drawing.Point(479, 745)
        Me.chkCompoundAPR.Name = "chkCompoundAPR"
        Me.chkCompoundAPR.Size = New System.Drawing.Size(150, 20)
        Me.chkCompoundAPR.Text = "Compound APR"
        Me.txtExpenseDate18.Location = New System.Drawing.Point(635, 745)
        Me.txtExpenseDate18.Name = "txtExpenseDate18"
        Me.txtExpenseDate18.Size = New System.Drawing.Size(150, 20)
        Me.txtExpenseMemo18.Location = New System.Drawing.Point(791, 745)
        Me.txtExpenseMemo18.Name = "txtExpenseMemo18"
        Me.txtExpenseMemo18.Size = New System.Drawing.Size(150, 20)
        Me.txtExpenseAmount18.Location = New System.Drawing.Point(4, 770)
        Me.txtExpenseAmount18.Name = "txtExpenseAmount18"
        Me.txtExpenseAmount18.Size = New System.Drawing.Size(150, 20)
        Me.txtExpenseDate17.Location = New System.Drawing.Point(160, 770)
        Me.txtExpenseDate17.Name = "txtExpenseDate17"
        Me.txtExpenseDate17.Size = New System.Drawing.Size(150, 20)
        Me.txtExpenseMemo17.Location = New System.Drawing.Point(316, 770)
        Me.txtExpenseMemo17.Name = "txtExpenseMemo17"
        Me.txtExpenseMemo17.Size = New System.Drawing.Size(150, 20)
        Me.txtExpenseAmount17.Location = New System.Drawing.Point(472, 770)
        Me.txtExpenseAmount17.Name = "txtExpenseAmount17"
        Me.txtExpenseAmount17.Size = New System.Drawing.Size(150, 20)
        Me.txtExpenseDate16.Location = New System.Drawing.Point(628, 770)
        Me.txtExpenseDate16.Name = "txtExpenseDate16"
        Me.txtExpenseDate16.Size = New System.Drawing.Size(150, 20)
        Me.txtExpenseMemo16.Location = New System.Drawing.Point(784, 770)
        Me.txtExpenseMemo16.Name = "txtExpenseMemo16"
        Me.txtExpenseMemo16.Size = New System.Drawing.Size(150, 20)
        Me.txtExpenseAmount16.Location = New System.Drawing.Point(4, 795)
        Me.txtExpenseAmount16.Name = "txtExpenseAmount16"
        Me.txtExpenseAmount16.Size = New System.Drawing.Size(150, 20)
        Me.Label98.Location = New System.Drawing.Point(316, 64)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(150, 20)
        Me.lbl99.Location = New System.Drawing.Point(472, 64)
        Me.lbl99.Name = "lbl99"
        Me.lbl99.Size = New System.Drawing.Size(150, 20)
        Me.lbl100.Location = New System.Drawing.Point(628, 64)
        Me.lbl100.Name = "lbl100"
        Me.lbl100.Size = New System.Drawing.Size(150, 20)
        Me.lbl101.Location = New System.Drawing.Point(4, 89)
        Me.lbl101.Name = "lbl101"
        Me.lbl101.Size = New System.Drawing.Size(150, 20)
        Me.Label102.Location = New System.Drawing.Point(160, 89)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(150, 20)
        Me.lbl103.Location = New System.Drawing.Point(316, 89)
        Me.lbl103.Name = "lbl103"
        Me.lbl103.Size = New System.Drawing.Size(150, 20)
        Me.lbl104.Location = New System.Drawing.Point(472, 89)
        Me.lbl104.Name = "lbl104"
        Me.lbl104.Size = New System.Drawing.Size(150, 20)
        Me.lbl105.Location = New System.Drawing.Point(628, 89)
        Me.lbl105.Name = "lbl105"
        Me.lbl105.Size = New System.Drawing.Size(150, 20)
        Me.lbl106.Location = New System.Drawing.Point(4, 114)
        Me.lbl106.Name = "lbl106"
        Me.lbl106.Size = New System.Drawing.Size(150, 20)
        Me.chkNeedLetter021.Location = New System.Drawing.Point(160, 114)
        Me.chkNeedLetter021.Name = "chkNeedLetter021"
        Me.chkNeedLetter021.Size = New System.Drawing.Size(150, 20)
        Me.chkNeedLetter021.Text = "Need Letter 021"
        Me.chkNeedLetter031.Location = New System.Drawing.Point(316, 114)
        Me.chkNeedLetter031.Name = "chkNeedLetter031"
        Me.chkNeedLetter031.Size = New System.Drawing.Size(150, 20)
        Me.chkNeedLetter031.Text = "Need Letter 031"
        Me.chkNeedLetter041.Location = New System.Drawing.Point(472, 114)
        Me.chkNeedLetter041.Name = "chkNeedLetter041"
        Me.chkNeedLetter041.Size = New System.Drawing.Size(150, 20)
        Me.chkNeedLetter041.Text = "Need Letter 041"
        Me.chkNeedLetter051.Location = New System.Drawing.Point(628, 114)
        Me.chkNeedLetter051.Name = "chkNeedLetter051"
        Me.chkNeedLetter051.Size = New System.Drawing.Size(150, 20)
        Me.chkNeedLetter051.Text = "Need Letter 051"
        Me.chkNeedLetter061.Location = New System.Drawing.Point(4, 139)
        Me.chkNeedLetter061.Name = "chkNeedLetter061"
        Me.chkNeedLetter061.Size = New System.Drawing.Size(150, 20)
        Me.chkNeedLetter061.Text = "Need Letter 061"
        Me.chkNeedLetter071.Location = New System.Drawing.Point(160, 139)
        Me.chkNeedLetter071.Name = "chkNeedLetter071"
        Me.chkNeedLetter071.Size = New System.Drawing.Size(150, 20)
        Me.chkNeedLetter071.Text = "Need Letter 071"
        Me.chkNeedLetter081.Location = New System.Drawing.Point(316, 139)
        Me.chkNeedLetter081.Name = "chkNeedLetter081"
        Me.chkNeedLetter081.Size = New System.Drawing.Size(150, 20)
        Me.chkNeedLetter081.Text = "Need Letter 081"
        Me.chkNeedLetter091.Location = New System.Drawing.Point(472, 139)
        Me.chkNeedLetter091.Name = "chkNeedLetter091"
        Me.chkNeedLetter091.Size = New System.Drawing.Size(150, 20)
        Me.chkNeedLetter091.Text = "Need Letter 091"
        Me.chkNeedLetter101.Location = New System.Drawing.Point(628, 139)
        Me.chkNeedLetter101.Name = "chkNeedLetter101"
        Me.chkNeedLetter101.Size = New System.Drawing.Size(150, 20)
        Me.chkNeedLetter101.Text = "Need Letter 101"
        Me.txtDueDate081.Location = New System.Drawing.Point(4, 164)
        Me.txtDueDate081.Name = "txtDueDate081"
        Me.txtDueDate081.Size = New System.Drawing.Size(150, 20)
        Me.txtDueDate091.Location = New System.Drawing.Point(160, 164)
        Me.txtDueDate091.Name = "txtDueDate091"
        Me.txtDueDate091.Size = New System.Drawing.Size(150, 20)
        Me.txtDueDate101.Location = New System.Drawing.Point(316, 164)
        Me.txtDueDate101.Name = "txtDueDate101"
        Me.txtDueDate101.Size = New System.Drawing.Size(150, 20)
        Me.txtDueDate061.Location = New System.Drawing.Point(472, 164)
        Me.txtDueDate061.Name = "txtDueDate061"
        Me.txtDueDate061.Size = New System.Drawing.Size(150, 20)
        Me.txtDueDate071.Location = New System.Drawing.Point(628, 164)
        Me.txtDueDate071.Name = "txtDueDate071"
        Me.txtDueDate071.Size = New System.Drawing.Size(150, 20)
        Me.txtDueDate031.Location = New System.Drawing.Point(4, 189)
        Me.txtDueDate031.Name = "txtDueDate031"
        Me.txtDueDate031.Size = New System.Drawing.Size(150, 20)
        Me.txtDueDate041.Location = New System.Drawing.Point(160, 189)
        Me.txtDueDate041.Name = "txtDueDate041"
        Me.txtDueDate041.Size = New System.Drawing.Size(150, 20)
        Me.txtDueDate051.Location = New System.Drawing.Point(316, 189)
        Me.txtDueDate051.Name = "txtDueDate051"
        Me.txtDueDate051.Size = New System.Drawing.Size(150, 20)
        Me.txtDueDate011.Location = New System.Drawing.Point(472, 189)
        Me.txtDueDate011.Name = "txtDueDate011"
        Me.txtDueDate011.Size = New System.Drawing.Size(150, 20)
        Me.txtDueDate021.Location = New System.Drawing.Point(628, 189)
        Me.txtDueDate021.Name = "txtDueDate021"
        Me.txtDueDate021.Size = New System.Drawing.Size(150, 20)
        Me.lblPrintedDate021.Location = New System.Drawing.Point(4, 214)
        Me.lblPrintedDate021.Name = "lblPrintedDate021"
        Me.lblPrintedDate021.Size = New System.Drawing.Size(150, 20)
        Me.lblPrintedDate021.Text = ""
        Me.lblPrintedDate031.Location = New System.Drawing.Point(160, 214)
        Me.lblPrintedDate031.Name = "lblPrintedDate031"
        Me.lblPrintedDate031.Size = New System.Drawing.Size(150, 20)
        Me.lblPrintedDate031.Text = ""
        Me.lblPrintedDate041.Location = New System.Drawing.Point(316, 214)
        Me.lblPrintedDate041.Name = "lblPrintedDate041"
        Me.lblPrintedDate041.Size = New System.Drawing.Size(150, 20)
        Me.lblPrintedDate041.Text = ""
        Me.lblPrintedDate051.Location = New System.Drawing.Point(472, 214)
        Me.lblPrintedDate051.Name = "lblPrintedDate051"
        Me.lblPrintedDate051.Size = New System.Drawing.Size(150, 20)
        Me.lblPrintedDate051.Text = ""
        Me.lblPrintedDate061.Location = New System.Drawing.Point(628, 214)
        Me.lblPrintedDate061.Name = "lblPrintedDate061"
        Me.lblPrintedDate061.Size = New System.Drawing.Size(150, 20)
        Me.lblPrintedDate061.Text = ""
        Me.lblPrintedDate101.Location = New System.Drawing.Point(4, 239)
        Me.lblPrintedDate101.Name = "lblPrintedDate101"
        Me.lblPrintedDate101.Size = New System.Drawing.Size(150, 20)
        Me.lblPrintedDate101.Text = ""
        Me.lblPrintedDate091.Location = New System.Drawing.Point(160, 239)
        Me.lblPrintedDate091.Name = "lblPrintedDate091"
        Me.lblPrintedDate091.Size = New System.Drawing.Size(150, 20)
        Me.lblPrintedDate091.Text = ""
        Me.lblPrintedDate081.Location = New System.Drawing.Point(316, 239)
        Me.lblPrintedDate081.Name = "lblPrintedDate081"
        Me.lblPrintedDate081.Size = New System.Drawing.Size(150, 20)
        Me.lblPrintedDate081.Text = ""
        Me.lblPrintedDate071.Location = New System.Drawing.Point(472, 239)
        Me.lblPrintedDate071.Name = "lblPrintedDate071"
        Me.lblPrintedDate071.Size = New System.Drawing.Size(150, 20)
        Me.lblPrintedDate071.Text = ""
        Me.lblPrintedDate011.Location = New System.Drawing.Point(628, 239)
        Me.lblPrintedDate011.Name = "lblPrintedDate011"
        Me.lblPrintedDate011.Size = New System.Drawing.Size(150, 20)
        Me.lblPrintedDate011.Text = ""
        Me.chkLetter011.Location = New System.Drawing.Point(4, 264)
        Me.chkLetter011.Name = "chkLetter011"
        Me.chkLetter011.Size = New System.Drawing.Size(150, 20)
        Me.chkLetter011.Text = "Letter 011"
        Me.chkLetter021.Location = New System.Drawing.Point(160, 264)
        Me.chkLetter021.Name = "chkLetter021"
        Me.chkLetter021.Size = New System.Drawing.Size(150, 20)
        Me.chkLetter021.Text = "Letter 021"
        Me.chkLetter031.Location = New System.Drawing.Point(316, 264)
        Me.chkLetter031.Name = "chkLetter031"
        Me.chkLetter031.Size = New System.Drawing.Size(150, 20)
        Me.chkLetter031.Text = "Letter 031"
        Me.chkLetter041.Location = New System.Drawing.Point(472, 264)
        Me.chkLetter041.Name = "chkLetter041"
        Me.chkLetter041.Size = New System.Drawing.Size(150, 20)
        Me.chkLetter041.Text = "Letter 041"
        Me.chkLetter051.Location = New System.Drawing.Point(628, 264)
        Me.chkLetter051.Name = "chkLetter051"
        Me.chkLetter051.Size = New System.Drawing.Size(150, 20)
        Me.chkLetter051.Text = "Letter 051"
        Me.chkLetter101.Location = New System.Drawing.Point(4, 289)
        Me.chkLetter101.Name = "chkLetter101"
        Me.chkLetter101.Size = New System.Drawing.Size(150, 20)
        Me.chkLetter101.Text = "Letter 101"
        Me.chkLetter071.Location = New System.Drawing.Point(160, 289)
        Me.chkLetter071.Name = "chkLetter071"
        Me.chkLetter071.Size = New System.Drawing.Size(150, 20)
        Me.chkLetter071.Text = "Letter 071"
        Me.chkLetter091.Location = New System.Drawing.Point(316, 289)
        Me.chkLetter091.Name = "chkLetter091"
        Me.chkLetter091.Size = New System.Drawing.Size(150, 20)
        Me.chkLetter091.Text = "Letter 091"
        Me.chkLetter081.Location = New System.Drawing.Point(472, 289)
        Me.chkLetter081.Name = "chkLetter081"
        Me.chkLetter081.Size = New System.Drawing.Size(150, 20)
        Me.chkLetter081.Text = "Letter 081"
        Me.txtToPrintDate031.Location = New System.Drawing.Point(628, 289)
        Me.txtToPrintDate031.Name = "txtToPrintDate031"
        Me.txtToPrintDate031.Size = New System.Drawing.Size(150, 20)
        Me.txtToPrintDate041.Location = New System.Drawing.Point(4, 314)
        Me.txtToPrintDate041.Name = "txtToPrintDate041"
        Me.txtToPrintDate041.Size = New System.Drawing.Size(150, 20)
        Me.txtToPrintDate051.Location = New System.Drawing.Point(160, 314)
        Me.txtToPrintDate051.Name = "txtToPrintDate051"
        Me.txtToPrintDate051.Size = New System.Drawing.Size(150, 20)
        Me.txtToPrintDate011.Location = New System.Drawing.Point(316, 314)
        Me.txtToPrintDate011.Name = "txtToPrintDate011"
        Me.txtToPrintDate011.Size = New System.Drawing.Size(150, 20)
        Me.txtToPrintDate061.Location = New System.Drawing.Point(472, 314)
        Me.txtToPrintDate061.Name = "txtToPrintDate061"
        Me.txtToPrintDate061.Size = New System.Drawing.Size(150, 20)
        Me.txtToPrintDate071.Location = New System.Drawing.Point(628, 314)
        Me.txtToPrintDate071.Name = "txtToPrintDate071"
        Me.txtToPrintDate071.Size = New System.Drawing.Size(150, 20)
        Me.txtToPrintDate081.Location = New System.Drawing.Point(4, 339)
        Me.txtToPrintDate081.Name = "txtToPrintDate081"
        Me.txtToPrintDate081.Size = New System.Drawing.Size(150, 20)
        Me.txtToPrintDate091.Location = New System.Drawing.Point(160, 339)
        Me.txtToPrintDate091.Name = "txtToPrintDate091"
        Me.txtToPrintDate091.Size = New System.Drawing.Size(150, 20)
        Me.txtToPrintDate101.Location = New System.Drawing.Point(316, 339)
        Me.txtToPrintDate101.Name = "txtToPrintDate101"
        Me.txtToPrintDate101.Size = New System.Drawing.Size(150, 20)
        Me.chkLetter061.Location = New System.Drawing.Point(472, 339)
        Me.chkLetter061.Name = "chkLetter061"
        Me.chkLetter061.Size = New System.Drawing.Size(150, 20)
        Me.chkLetter061.Text = "Letter 061"
        Me.txtToPrintDate021.Location = New System.Drawing.Point(628, 339)
        Me.txtToPrintDate021.Name = "txtToPrintDate021"
        Me.txtToPrintDate021.Size = New System.Drawing.Size(150, 20)
        Me.cmdResetDates2.Location = New System.Drawing.Point(472, 339)
        Me.cmdResetDates2.Name = "cmdResetDates2"
        Me.cmdResetDates2.Size = New System.Drawing.Size(150, 23)
        Me.cmdResetDates2.Text = "Reset Dates 2"
        Me.rdoMonthly2.Location = New System.Drawing.Point(628, 339)
        Me.rdoMonthly2.Name = "rdoMonthly2"
        Me.rdoMonthly2.Size = New System.Drawing.Size(150, 20)
        Me.rdoMonthly2.Text = "Monthly 2"
        Me.rdoDays2.Location = New System.Drawing.Point(4, 367)
        Me.rdoDays2.Name = "rdoDays2"
        Me.rdoDays2.Size = New System.Drawing.Size(150, 20)
        Me.rdoDays2.Text = "Days 2"
        Me.rdoMonthly1.Location = New System.Drawing.Point(4, 364)
        Me.rdoMonthly1.Name = "rdoMonthly1"
        Me.rdoMonthly1.Size = New System.Drawing.Size(150, 20)
        Me.rdoMonthly1.Text = "Monthly 1"
        Me.rdoDays1.Location = New System.Drawing.Point(160, 364)
        Me.rdoDays1.Name = "rdoDays1"
        Me.rdoDays1.Size = New System.Drawing.Size(150, 20)
        Me.rdoDays1.Text = "Days 1"
        Me.Label107.Location = New System.Drawing.Point(316, 364)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(150, 20)
        Me.Label108.Location = New System.Drawing.Point(472, 364)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(150, 20)
        Me.Label109.Location = New System.Drawing.Point(628, 364)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(150, 20)
        Me.Label110.Location = New System.Drawing.Point(4, 389)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(150, 20)
        Me.Label111.Location = New System.Drawing.Point(160, 389)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(150, 20)
        Me.Label112.Location = New System.Drawing.Point(316, 389)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(150, 20)
        Me.Label113.Location = New System.Drawing.Point(472, 389)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(150, 20)
        Me.Label114.Location = New System.Drawing.Point(628, 389)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(150, 20)
        Me.Label115.Location = New System.Drawing.Point(4, 414)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(150, 20)
        Me.Label116.Location = New System.Drawing.Point(160, 414)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(150, 20)
        Me.Label117.Location = New System.Drawing.Point(316, 414)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(150, 20)
        Me.Label118.Location = New System.Drawing.Point(472, 414)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(150, 20)
        Me.Label119.Location = New System.Drawing.Point(628, 414)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(150, 20)
        Me.Label120.Location = New System.Drawing.Point(4, 439)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(150, 20)
        Me.Label121.Location = New System.Drawing.Point(160, 439)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(150, 20)
        Me.Label122.Location = New System.Drawing.Point(316, 439)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(150, 20)
        Me.Label123.Location = New System.Drawing.Point(472, 439)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(150, 20)
        Me.Label124.Location = New System.Drawing.Point(628, 439)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(150, 20)
        Me.Label125.Location = New System.Drawing.Point(4, 464)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(150, 20)
        Me.Label126.Location = New System.Drawing.Point(160, 464)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(150, 20)
        Me.Label127.Location = New System.Drawing.Point(316, 464)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(150, 20)
        Me.Label128.Location = New System.Drawing.Point(472, 464)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(150, 20)
        Me.Label129.Location = New System.Drawing.Point(628, 464)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(150, 20)
        Me.Label130.Location = New System.Drawing.Point(4, 489)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(150, 20)
        Me.cmdResetDates1.Location = New System.Drawing.Point(160, 489)
        Me.cmdResetDates1.Name = "cmdResetDates1"
        Me.cmdResetDates1.Size = New System.Drawing.Size(150, 23)
        Me.cmdResetDates1.Text = "Reset Dates 1"
        Me.txtNumberofDays2.Location = New System.Drawing.Point(160, 367)
        Me.txtNumberofDays2.Name = "txtNumberofDays2"
        Me.txtNumberofDays2.Size = New System.Drawing.Size(150, 20)
        Me.lbl131.Location = New System.Drawing.Point(316, 489)
        Me.lbl131.Name = "lbl131"
        Me.lbl131.Size = New System.Drawing.Size(150, 20)
        Me.lbl131.Text = "Numberof Days 1"
        Me.txtNumberofDays1.Location = New System.Drawing.Point(472, 489)
        Me.txtNumberofDays1.Name = "txtNumberofDays1"
        Me.txtNumberofDays1.Size = New System.Drawing.Size(150, 20)
        Me.Label132.Location = New System.Drawing.Point(628, 489)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(150, 20)
        Me.txtDueDate012.Location = New System.Drawing.Point(316, 367)
        Me.txtDueDate012.Name = "txtDueDate012"
        Me.txtDueDate012.Size = New System.Drawing.Size(150, 20)
        Me.lblPrintedDate012.Location = New System.Drawing.Point(472, 367)
        Me.lblPrintedDate012.Name = "lblPrintedDate012"
        Me.lblPrintedDate012.Size = New System.Drawing.Size(150, 20)
        Me.lblPrintedDate012.Text = ""
        Me.chkLetter012.Location = New System.Drawing.Point(628, 367)
        Me.chkLetter012.Name = "chkLetter012"
        Me.chkLetter012.Size = New System.Drawing.Size(150, 20)
        Me.chkLetter012.Text = "Letter 012"
        Me.chkNeedLetter112.Location = New System.Drawing.Point(4, 392)
        Me.chkNeedLetter112.Name = "chkNeedLetter112"
        Me.chkNeedLetter112.Size = New System.Drawing.Size(150, 20)
        Me.chkNeedLetter112.Text = "Need Letter 112"
        Me.txtDueDate112.Location = New System.Drawing.Point(160, 392)
        Me.txtDueDate112.Name = "txtDueDate112"
        Me.txtDueDate112.Size = New System.Drawing.Size(150, 20)
        Me.lblPrintedDate112.Location = New System.Drawing.Point(316, 392)
        Me.lblPrintedDate112.Name = "lblPrintedDate112"
        Me.lblPrintedDate112.Size = New System.Drawing.Size(150, 20)
        Me.lblPrintedDate112.Text = ""
        Me.chkLetter112.Location = New System.Drawing.Point(472, 392)
        Me.chkLetter112.Name = "chkLetter112"
        Me.chkLetter112.Size = New System.Drawing.Size(150, 20)
        Me.chkLetter112.Text = "Letter 112"
        Me.txtToPrintDate112.Location = New System.Drawing.Point(628, 392)
        Me.txtToPrintDate112.Name = "txtToPrintDate112"
        Me.txtToPrintDate112.Size = New System.Drawing.Size(150, 20)
        Me.txtToPrintDate012.Location = New System.Drawing.Point(4, 417)
        Me.txtToPrintDate012.Name = "txtToPrintDate012"
        Me.txtToPrintDate012.Size = New System.Drawing.Size(150, 20)
        Me.chkNeedLetter111.Location = New System.Drawing.Point(4, 517)
        Me.chkNeedLetter111.Name = "chkNeedLetter111"
        Me.chkNeedLetter111.Size = New System.Drawing.Size(150, 20)
        Me.chkNeedLetter111.Text = "Need Letter 111"
        Me.txtDueDate111.Location = New System.Drawing.Point(160, 517)
        Me.txtDueDate111.Name = "txtDueDate111"
        Me.txtDueDate111.Size = New System.Drawing.Size(150, 20)
        Me.lblPrintedDate111.Location = New System.Drawing.Point(316, 517)
        Me.lblPrintedDate111.Name = "lblPrintedDate111"
        Me.lblPrintedDate111.Size = New System.Drawing.Size(150, 20)
        Me.lblPrintedDate111.Text = ""
        Me.chkLetter111.Location = New System.Drawing.Point(472, 517)
        Me.chkLetter111.Name = "chkLetter111"
        Me.chkLetter111.Size = New System.Drawing.Size(150, 20)
        Me.chkLetter111.Text = "Letter 111"
        Me.txtToPrintDate111.Location = New System.Drawing.Point(628, 517)
        Me.txtToPrintDate111.Name = "txtToPrintDate111"
        Me.txtToPrintDate111.Size = New System.Drawing.Size(150, 20)
        Me.cboDebtorPay4.Location = New System.Drawing.Point(628, 262)
        Me.cboDebtorPay4.Name = "cboDebtorPay4"
        Me.cboDebtorPay4.Size = New System.Drawing.Size(150, 21)
        Me.cboDebtorPay3.Location = New System.Drawing.Point(4, 288)
        Me.cboDebtorPay3.Name = "cboDebtorPay3"
        Me.cboDebtorPay3.Size = New System.Drawing.Size(150, 21)
        Me.cboDebtorPay2.Location = New System.Drawing.Point(160, 288)
        Me.cboDebtorPay2.Name = "cboDebtorPay2"
        Me.cboDebtorPay2.Size = New System.Drawing.Size(150, 21)
        Me.cboDebtorPay1.Location = New System.Drawing.Point(316, 288)
        Me.cboDebtorPay1.Name = "cboDebtorPay1"
        Me.cboDebtorPay1.Size = New System.Drawing.Size(150, 21)
        Me.Label135.Location = New System.Drawing.Point(472, 288)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(150, 20)
        Me.Label134.Location = New System.Drawing.Point(628, 288)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(150, 20)
        Me.Label133.Location = New System.Drawing.Point(4, 314)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(150, 20)
        Me.Label133.Text = "Debtor Pay 5"
        Me.cboDebtorPay5.Location = New System.Drawing.Point(160, 314)
        Me.cboDebtorPay5.Name = "cboDebtorPay5"
        Me.cboDebtorPay5.Size = New System.Drawing.Size(150, 21)
        Me.Label138.Location = New System.Drawing.Point(4, 4)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(150, 20)
        Me.chkDeleteReview1.Location = New System.Drawing.Point(160, 4)
        Me.chkDeleteReview1.Name = "chkDeleteReview1"
        Me.chkDeleteReview1.Size = New System.Drawing.Size(150, 20)
        Me.chkDeleteReview1.Text = "Delete Review 1"
        Me.txtReviewDate1.Location = New System.Drawing.Point(316, 4)
        Me.txtReviewDate1.Name = "txtReviewDate1"
        Me.txtReviewDate1.Size = New System.Drawing.Size(150, 20)
        Me.lbl140.Location = New System.Drawing.Point(472, 4)
        Me.lbl140.Name = "lbl140"
        Me.lbl140.Size = New System.Drawing.Size(150, 20)
        Me.Label139.Location = New System.Drawing.Point(628, 4)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(164, 20)
        Me.Label139.Text = "Review Description 1"
        Me.txtReviewDescription1.Location = New System.Drawing.Point(798, 4)
        Me.txtReviewDescription1.Name = "txtReviewDescription1"
        Me.txtReviewDescription1.Size = New System.Drawing.Size(150, 20)
        Me.lbl141.Location = New System.Drawing.Point(4, 29)
        Me.lbl141.Name = "lbl141"
        Me.lbl141.Size = New System.Drawing.Size(171, 20)
        Me.lbl141.Text = "Review Description 10"
        Me.txtReviewDescription10.Location = New System.Drawing.Point(181, 29)
        Me.txtReviewDescription10.Name = "txtReviewDescription10"
        Me.txtReviewDescription10.Size = New System.Drawing.Size(150, 20)
        Me.chkDeleteReview10.Location = New System.Drawing.Point(337, 29)
        Me.chkDeleteReview10.Name = "chkDeleteReview10"
        Me.chkDeleteReview10.Size = New System.Drawing.Size(150, 20)
        Me.chkDeleteReview10.Text = "Delete Review 10"
        Me.txtReviewDate10.Location = New System.Drawing.Point(493, 29)
        Me.txtReviewDate10.Name = "txtReviewDate10"
        Me.txtReviewDate10.Size = New System.Drawing.Size(150, 20)
        Me.txtReviewDescription9.Location = New System.Drawing.Point(649, 29)
        Me.txtReviewDescription9.Name = "txtReviewDescription9"
        Me.txtReviewDescription9.Size = New System.Drawing.Size(150, 20)
        Me.chkDeleteReview9.Location = New System.Drawing.Point(805, 29)
        Me.chkDeleteReview9.Name = "chkDeleteReview9"
        Me.chkDeleteReview9.Size = New System.Drawing.Size(150, 20)
        Me.chkDeleteReview9.Text = "Delete Review 9"
        Me.txtReviewDate9.Location = New System.Drawing.Point(4, 54)
        Me.txtReviewDate9.Name = "txtReviewDate9"
        Me.txtReviewDate9.Size = New System.Drawing.Size(150, 20)
        Me.txtReviewDescription8.Location = New System.Drawing.Point(160, 54)
        Me.txtReviewDescription8.Name = "txtReviewDescription8"
        Me.txtReviewDescription8.Size = New System.Drawing.Size(150, 20)
        Me.chkDeleteReview8.Location = New System.Drawing.Point(316, 54)
        Me.chkDeleteReview8.Name = "chkDeleteReview8"
        Me.chkDeleteReview8.Size = New System.Drawing.Size(150, 20)
        Me.chkDeleteReview8.Text = "Delete Review 8"
        Me.txtReviewDate8.Location = New System.Drawing.Point(472, 54)
        Me.txtReviewDate8.Name = "txtReviewDate8"
        Me.txtReviewDate8.Size = New System.Drawing.Size(150, 20)
        Me.txtReviewDescription7.Location = New System.Drawing.Point(628, 54)
        Me.txtReviewDescription7.Name = "txtReviewDescription7"
        Me.txtReviewDescription7.Size = New System.Drawing.Size(150, 20)
        Me.chkDeleteReview7.Location = New System.Drawing.Point(784, 54)
        Me.chkDeleteReview7.Name = "chkDeleteReview7"
        Me.chkDeleteReview7.Size = New System.Drawing.Size(150, 20)
        Me.chkDeleteReview7.Text = "Delete Review 7"
        Me.txtReviewDate7.Location = New System.Drawing.Point(4, 79)
        Me.txtReviewDate7.Name = "txtReviewDate7"
        Me.txtReviewDate7.Size = New System.Drawing.Size(150, 20)
        Me.txtReviewDescription6.Location = New System.Drawing.Point(160, 79)
        Me.txtReviewDescription6.Name = "txtReviewDescription6"
        Me.txtReviewDescription6.Size = New System.Drawing.Size(150, 20)
        Me.chkDeleteReview6.Location = New System.Drawing.Point(316, 79)
        Me.chkDeleteReview6.Name = "chkDeleteReview6"
        Me.chkDeleteReview6.Size = New System.Drawing.Size(150, 20)
        Me.chkDeleteReview6.Text = "Delete Review 6"
        Me.txtReviewDate6.Location = New System.Drawing.Point(472, 79)
        Me.txtReviewDate6.Name = "txtReviewDate6"
        Me.txtReviewDate6.Size = New System.Drawing.Size(150, 20)
        Me.txtReviewDescription5.Location = New System.Drawing.Point(628, 79)
        Me.txtReviewDescription5.Name = "txtReviewDescription5"
        Me.txtReviewDescription5.Size = New System.Drawing.Size(150, 20)
        Me.chkDeleteReview5.Location = New System.Drawing.Point(784, 79)
        Me.chkDeleteReview5.Name = "chkDeleteReview5"
        Me.chkDeleteReview5.Size = New System.Drawing.Size(150, 20)
        Me.chkDeleteReview5.Text = "Delete Review 5"
        Me.txtReviewDate5.Location = New System.Drawing.Point(4, 104)
        Me.txtReviewDate5.Name = "txtReviewDate5"
        Me.txtReviewDate5.Size = New System.Drawing.Size(150, 20)
        Me.txtReviewDescription4.Location = New System.Drawing.Point(160, 104)
        Me.txtReviewDescription4.Name = "txtReviewDescription4"
        Me.txtReviewDescription4.Size = New System.Drawing.Size(150, 20)
        Me.chkDeleteReview4.Location = New System.Drawing.Point(316, 104)
        Me.chkDeleteReview4.Name = "chkDeleteReview4"
        Me.chkDeleteReview4.Size = New System.Drawing.Size(150, 20)
        Me.chkDeleteReview4.Text = "Delete Review 4"
        Me.txtReviewDate4.Location = New System.Drawing.Point(472, 104)
        Me.txtReviewDate4.Name = "txtReviewDate4"
        Me.txtReviewDate4.Size = New System.Drawing.Size(150, 20)
        Me.txtReviewDescription3.Location = New System.Drawing.Point(628, 104)
        Me.txtReviewDescription3.Name = "txtReviewDescription3"
        Me.txtReviewDescription3.Size = New System.Drawing.Size(150, 20)
        Me.chkDeleteReview3.Location = New System.Drawing.Point(784, 104)
        Me.chkDeleteReview3.Name = "chkDeleteReview3"
        Me.chkDeleteReview3.Size = New System.Drawing.Size(150, 20)
        Me.chkDeleteReview3.Text = "Delete Review 3"
        Me.txtReviewDate3.Location = New System.Drawing.Point(4, 129)
        Me.txtReviewDate3.Name = "txtReviewDate3"
        Me.txtReviewDate3.Size = New System.Drawing.Size(150, 20)
        Me.txtReviewDescription2.Location = New System.Drawing.Point(160, 129)
        Me.txtReviewDescription2.Name = "txtReviewDescription2"
        Me.txtReviewDescription2.Size = New System.Drawing.Size(150, 20)
        Me.chkDeleteReview2.Location = New System.Drawing.Point(316, 129)
        Me.chkDeleteReview2.Name = "chkDeleteReview2"
        Me.chkDeleteReview2.Size = New System.Drawing.Size(150, 20)
        Me.chkDeleteReview2.Text = "Delete Review 2"
        Me.txtReviewDate2.Location = New System.Drawing.Point(472, 129)
        Me.txtReviewDate2.Name = "txtReviewDate2"
        Me.txtReviewDate2.Size = New System.Drawing.Size(150, 20)
        Me.lblReviewHeader.Location = New System.Drawing.Point(628, 129)
        Me.lblReviewHeader.Name = "lblReviewHeader"
        Me.lblReviewHeader.Size = New System.Drawing.Size(150, 20)
        Me.lblReviewHeader.Text = "Review Header"
        Me.lblReviewHeader.Visible = False
        Me.tbcControl3.Location = New System.Drawing.Point(4, 4)
        Me.tbcControl3.Name = "tbcControl3"
        Me.tbcControl3.Size = New System.Drawing.Size(958, 400)
        Me.tbcControl3.Text = "tbc Control 3"
        Me.tbcControl3.Controls.Add(Me.TabSolicitationLetters)
        Me.tbcControl3.Controls.Add(Me.TabStyle)
        Me.TabStyle.Name = "TabStyle"
        Me.TabStyle.Text = "Style"
        Me.TabStyle.AutoScroll = True
        Me.TabSolicitationLetters.Name = "TabSolicitationLetters"
        Me.TabSolicitationLetters.Text = "Solicitation Letters"
        Me.TabSolicitationLetters.AutoScroll = True
        Me.TabSolicitationLetters.Controls.Add(Me.chkNeedLetter11)
        Me.TabSolicitationLetters.Controls.Add(Me.chkNeedLetter10)
        Me.TabSolicitationLetters.Controls.Add(Me.chkNeedLetter09)
        Me.TabSolicitationLetters.Controls.Add(Me.chkNeedLetter02)
        Me.TabSolicitationLetters.Controls.Add(Me.chkNeedLetter08)
        Me.TabSolicitationLetters.Controls.Add(Me.chkNeedLetter07)
        Me.TabSolicitationLetters.Controls.Add(Me.Label148)
        Me.TabSolicitationLetters.Controls.Add(Me.Label150)
        Me.TabSolicitationLetters.Controls.Add(Me.Label151)
        Me.TabSolicitationLetters.Controls.Add(Me.Label152)
        Me.TabSolicitationLetters.Controls.Add(Me.Label153)
        Me.TabSolicitationLetters.Controls.Add(Me.Label155)
        Me.TabSolicitationLetters.Controls.Add(Me.Label156)
        Me.TabSolicitationLetters.Controls.Add(Me.chkNeedLetter03)
        Me.TabSolicitationLetters.Controls.Add(Me.chkNeedLetter04)
        Me.TabSolicitationLetters.Controls.Add(Me.chkNeedLetter05)
        Me.TabSolicitationLetters.Controls.Add(Me.chkNeedLetter06)
        Me.TabSolicitationLetters.Controls.Add(Me.lblPrintedDate03)
        Me.TabSolicitationLetters.Controls.Add(Me.lblPrintedDate04)
        Me.TabSolicitationLetters.Controls.Add(Me.lblPrintedDate05)
        Me.TabSolicitationLetters.Controls.Add(Me.lblPrintedDate06)
        Me.TabSolicitationLetters.Controls.Add(Me.lblPrintedDate07)
        Me.TabSolicitationLetters.Controls.Add(Me.lblPrintedDate11)
        Me.TabSolicitationLetters.Controls.Add(Me.lblPrintedDate10)
        Me.TabSolicitationLetters.Controls.Add(Me.lblPrintedDate09)
        Me.TabSolicitationLetters.Controls.Add(Me.lblPrintedDate08)
        Me.TabSolicitationLetters.Controls.Add(Me.lblPrintedDate02)
        Me.TabSolicitationLetters.Controls.Add(Me.chkLetter02)
        Me.TabSolicitationLetters.Controls.Add(Me.chkLetter03)
        Me.TabSolicitationLetters.Controls.Add(Me.chkLetter04)
        Me.TabSolicitationLetters.Controls.Add(Me.chkLetter05)
        Me.TabSolicitationLetters.Controls.Add(Me.chkLetter06)
        Me.TabSolicitationLetters.Controls.Add(Me.chkLetter11)
        Me.TabSolicitationLetters.Controls.Add(Me.chkLetter08)
        Me.TabSolicitationLetters.Controls.Add(Me.chkLetter10)
        Me.TabSolicitationLetters.Controls.Add(Me.chkLetter09)
        Me.TabSolicitationLetters.Controls.Add(Me.txtToPrintDate04)
        Me.TabSolicitationLetters.Controls.Add(Me.txtToPrintDate05)
        Me.TabSolicitationLetters.Controls.Add(Me.txtToPrintDate06)
        Me.TabSolicitationLetters.Controls.Add(Me.txtToPrintDate02)
        Me.TabSolicitationLetters.Controls.Add(Me.txtToPrintDate07)
        Me.TabSolicitationLetters.Controls.Add(Me.txtToPrintDate08)
        Me.TabSolicitationLetters.Controls.Add(Me.txtToPrintDate09)
        Me.TabSolicitationLetters.Controls.Add(Me.txtToPrintDate10)
        Me.TabSolicitationLetters.Controls.Add(Me.txtToPrintDate11)
        Me.TabSolicitationLetters.Controls.Add(Me.chkLetter07)
        Me.TabSolicitationLetters.Controls.Add(Me.txtToPrintDate03)
        Me.TabSolicitationLetters.Controls.Add(Me.Label363)
        Me.TabSolicitationLetters.Controls.Add(Me.txtReviewDate)
        Me.TabSolicitationLetters.Controls.Add(Me.txtNumberofDays)
        Me.TabSolicitationLetters.Controls.Add(Me.Label364)
        Me.TabSolicitationLetters.Controls.Add(Me.rdoMonthly)
        Me.TabSolicitationLetters.Controls.Add(Me.rdoDays)
        Me.TabSolicitationLetters.Controls.Add(Me.cmdResetDates)
        Me.TabSolicitationLetters.Controls.Add(Me.Label221)
        Me.TabSolicitationLetters.Controls.Add(Me.Label228)
        Me.TabSolicitationLetters.Controls.Add(Me.Label229)
        Me.TabSolicitationLetters.Controls.Add(Me.Label230)
        Me.TabSolicitationLetters.Controls.Add(Me.Label279)
        Me.TabSolicitationLetters.Controls.Add(Me.Label314)
        Me.TabSolicitationLetters.Controls.Add(Me.Label337)
        Me.TabSolicitationLetters.Controls.Add(Me.Label340)
        Me.TabSolicitationLetters.Controls.Add(Me.Label341)
        Me.TabSolicitationLetters.Controls.Add(Me.Label342)
        Me.TabSolicitationLetters.Controls.Add(Me.Label345)
        Me.TabSolicitationLetters.Controls.Add(Me.Label346)
        Me.TabSolicitationLetters.Controls.Add(Me.Label347)
        Me.TabSolicitationLetters.Controls.Add(Me.Label348)
        Me.TabSolicitationLetters.Controls.Add(Me.Label349)
        Me.TabSolicitationLetters.Controls.Add(Me.Label350)
        Me.TabSolicitationLetters.Controls.Add(Me.Label351)
        Me.TabSolicitationLetters.Controls.Add(Me.Label352)
        Me.TabSolicitationLetters.Controls.Add(Me.Label353)
        Me.TabSolicitationLetters.Controls.Add(Me.Label354)
        Me.TabSolicitationLetters.Controls.Add(Me.Label355)
        Me.TabSolicitationLetters.Controls.Add(Me.Label356)
        Me.TabSolicitationLetters.Controls.Add(Me.Label357)
        Me.TabSolicitationLetters.Controls.Add(Me.Label358)
        Me.TabSolicitationLetters.Controls.Add(Me.Label359)
        Me.TabSolicitationLetters.Controls.Add(Me.Label360)
        Me.TabSolicitationLetters.Controls.Add(Me.Label361)
        Me.TabSolicitationLetters.Controls.Add(Me.Label362)
        Me.TabSolicitationLetters.Controls.Add(Me.Label146)
        Me.TabSolicitationLetters.Controls.Add(Me.txtPaymentStartDate)
        Me.TabSolicitationLetters.Controls.Add(Me.lblIDNumberS)
        Me.TabSolicitationLetters.Controls.Add(Me.txtIDNumberSolicit)
        Me.TabSolicitationLetters.Controls.Add(Me.Label210)
        Me.TabSolicitationLetters.Controls.Add(Me.txtCaseNumberLetters)
        Me.TabSolicitationLetters.Controls.Add(Me.lblLetterInfo)
        Me.TabSolicitationLetters.Controls.Add(Me.PickerLettersS)
        Me.chkNeedLetter11.Location = New System.Drawing.Point(4, 4)
        Me.chkNeedLetter11.Name = "chkNeedLetter11"
        Me.chkNeedLetter11.Size = New System.Drawing.Size(150, 20)
        Me.chkNeedLetter11.Text = "Need Letter 11"
        Me.chkNeedLetter10.Location = New System.Drawing.Point(160, 4)
        Me.chkNeedLetter10.Name = "chkNeedLetter10"
        Me.chkNeedLetter10.Size = New System.Drawing.Size(150, 20)
        Me.chkNeedLetter10.Text = "Need Letter 10"
        Me.chkNeedLetter09.Location = New System.Drawing.Point(316, 4)
        Me.chkNeedLetter09.Name = "chkNeedLetter09"
        Me.chkNeedLetter09.Size = New System.Drawing.Size(150, 20)
        Me.chkNeedLetter09.Text = "Need Letter 09"
        Me.chkNeedLetter02.Location = New System.Drawing.Point(472, 4)
        Me.chkNeedLetter02.Name = "chkNeedLetter02"
        Me.chkNeedLetter02.Size = New System.Drawing.Size(150, 20)
        Me.chkNeedLetter02.Text = "Need Letter 02"
        Me.chkNeedLetter08.Location = New System.Drawing.Point(628, 4)
        Me.chkNeedLetter08.Name = "chkNeedLetter08"
        Me.chkNeedLetter08.Size = New System.Drawing.Size(150, 20)
        Me.chkNeedLetter08.Text = "Need Letter 08"
        Me.chkNeedLetter07.Location = New System.Drawing.Point(4, 29)
        Me.chkNeedLetter07.Name = "chkNeedLetter07"
        Me.chkNeedLetter07.Size = New System.Drawing.Size(150, 20)
        Me.chkNeedLetter07.Text = "Need Letter 07"
        Me.Label148.Location = New System.Drawing.Point(160, 29)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(150, 20)
        Me.Label150.Location = New System.Drawing.Point(316, 29)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(150, 20)
        Me.Label151.Location = New System.Drawing.Point(472, 29)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(150, 20)
        Me.Label152.Location = New System.Drawing.Point(628, 29)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(150, 20)
        Me.Label153.Location = New System.Drawing.Point(4, 54)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(150, 20)
        Me.Label155.Location = New System.Drawing.Point(160, 54)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(150, 20)
        Me.Label156.Location = New System.Drawing.Point(316, 54)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(150, 20)
        Me.chkNeedLetter03.Location = New System.Drawing.Point(472, 54)
        Me.chkNeedLetter03.Name = "chkNeedLetter03"
        Me.chkNeedLetter03.Size = New System.Drawing.Size(150, 20)
        Me.chkNeedLetter03.Text = "Need Letter 03"
        Me.chkNeedLetter04.Location = New System.Drawing.Point(628, 54)
        Me.chkNeedLetter04.Name = "chkNeedLetter04"
        Me.chkNeedLetter04.Size = New System.Drawing.Size(150, 20)
        Me.chkNeedLetter04.Text = "Need Letter 04"
        Me.chkNeedLetter05.Location = New System.Drawing.Point(4, 79)
        Me.chkNeedLetter05.Name = "chkNeedLetter05"
        Me.chkNeedLetter05.Size = New System.Drawing.Size(150, 20)
        Me.chkNeedLetter05.Text = "Need Letter 05"
        Me.chkNeedLetter06.Location = New System.Drawing.Point(160, 79)
        Me.chkNeedLetter06.Name = "chkNeedLetter06"
        Me.chkNeedLetter06.Size = New System.Drawing.Size(150, 20)
        Me.chkNeedLetter06.Text = "Need Letter 06"
        Me.lblPrintedDate03.Location = New System.Drawing.Point(316, 79)
        Me.lblPrintedDate03.Name = "lblPrintedDate03"
        Me.lblPrintedDate03.Size = New System.Drawing.Size(150, 20)
        Me.lblPrintedDate03.Text = ""
        Me.lblPrintedDate04.Location = New System.Drawing.Point(472, 79)
        Me.lblPrintedDate04.Name = "lblPrintedDate04"
        Me.lblPrintedDate04.Size = New System.Drawing.Size(150, 20)
        Me.lblPrintedDate04.Text = ""
        Me.lblPrintedDate05.Location = New System.Drawing.Point(628, 79)
        Me.lblPrintedDate05.Name = "lblPrintedDate05"
        Me.lblPrintedDate05.Size = New System.Drawing.Size(150, 20)
        Me.lblPrintedDate05.Text = ""
        Me.lblPrintedDate06.Location = New System.Drawing.Point(4, 104)
        Me.lblPrintedDate06.Name = "lblPrintedDate06"
        Me.lblPrintedDate06.Size = New System.Drawing.Size(150, 20)
        Me.lblPrintedDate06.Text = ""
        Me.lblPrintedDate07.Location = New System.Drawing.Point(160, 104)
        Me.lblPrintedDate07.Name = "lblPrintedDate07"
        Me.lblPrintedDate07.Size = New System.Drawing.Size(150, 20)
        Me.lblPrintedDate07.Text = ""
        Me.lblPrintedDate11.Location = New System.Drawing.Point(316, 104)
        Me.lblPrintedDate11.Name = "lblPrintedDate11"
        Me.lblPrintedDate11.Size = New System.Drawing.Size(150, 20)
        Me.lblPrintedDate11.Text = ""
        Me.lblPrintedDate10.Location = New System.Drawing.Point(472, 104)
        Me.lblPrintedDate10.Name = "lblPrintedDate10"
        Me.lblPrintedDate10.Size = New System.Drawing.Size(150, 20)
        Me.lblPrintedDate10.Text = ""
        Me.lblPrintedDate09.Location = New System.Drawing.Point(628, 104)
        Me.lblPrintedDate09.Name = "lblPrintedDate09"
        Me.lblPrintedDate09.Size = New System.Drawing.Size(150, 20)
        Me.lblPrintedDate09.Text = ""
        Me.lblPrintedDate08.Location = New System.Drawing.Point(4, 129)
        Me.lblPrintedDate08.Name = "lblPrintedDate08"
        Me.lblPrintedDate08.Size = New System.Drawing.Size(150, 20)
        Me.lblPrintedDate08.Text = ""
        Me.lblPrintedDate02.Location = New System.Drawing.Point(160, 129)
        Me.lblPrintedDate02.Name = "lblPrintedDate02"
        Me.lblPrintedDate02.Size = New System.Drawing.Size(150, 20)
        Me.lblPrintedDate02.Text = ""
        Me.chkLetter02.Location = New System.Drawing.Point(316, 129)
        Me.chkLetter02.Name = "chkLetter02"
        Me.chkLetter02.Size = New System.Drawing.Size(150, 20)
        Me.chkLetter02.Text = "Letter 02"
        Me.chkLetter03.Location = New System.Drawing.Point(472, 129)
        Me.chkLetter03.Name = "chkLetter03"
        Me.chkLetter03.Size = New System.Drawing.Size(150, 20)
        Me.chkLetter03.Text = "Letter 03"
        Me.chkLetter04.Location = New System.Drawing.Point(628, 129)
        Me.chkLetter04.Name = "chkLetter04"
        Me.chkLetter04.Size = New System.Drawing.Size(150, 20)
        Me.chkLetter04.Text = "Letter 04"
        Me.chkLetter05.Location = New System.Drawing.Point(4, 154)
        Me.chkLetter05.Name = "chkLetter05"
        Me.chkLetter05.Size = New System.Drawing.Size(150, 20)
        Me.chkLetter05.Text = "Letter 05"
        Me.chkLetter06.Location = New System.Drawing.Point(160, 154)
        Me.chkLetter06.Name = "chkLetter06"
        Me.chkLetter06.Size = New System.Drawing.Size(150, 20)
        Me.chkLetter06.Text = "Letter 06"
        Me.chkLetter11.Location = New System.Drawing.Point(316, 154)
        Me.chkLetter11.Name = "chkLetter11"
        Me.chkLetter11.Size = New System.Drawing.Size(150, 20)
        Me.chkLetter11.Text = "Letter 11"
        Me.chkLetter08.Location = New System.Drawing.Point(472, 154)
        Me.chkLetter08.Name = "chkLetter08"
        Me.chkLetter08.Size = New System.Drawing.Size(150, 20)
        Me.chkLetter08.Text = "Letter 08"
        Me.chkLetter10.Location = New System.Drawing.Point(628, 154)
        Me.chkLetter10.Name = "chkLetter10"
        Me.chkLetter10.Size = New System.Drawing.Size(150, 20)
        Me.chkLetter10.Text = "Letter 10"
        Me.chkLetter09.Location = New System.Drawing.Point(4, 179)
        Me.chkLetter09.Name = "chkLetter09"
        Me.chkLetter09.Size = New System.Drawing.Size(150, 20)
        Me.chkLetter09.Text = "Letter 09"
        Me.txtToPrintDate04.Location = New System.Drawing.Point(160, 179)
        Me.txtToPrintDate04.Name = "txtToPrintDate04"
        Me.txtToPrintDate04.Size = New System.Drawing.Size(150, 20)
        Me.txtToPrintDate05.Location = New System.Drawing.Point(316, 179)
        Me.txtToPrintDate05.Name = "txtToPrintDate05"
        Me.txtToPrintDate05.Size = New System.Drawing.Size(150, 20)
        Me.txtToPrintDate06.Location = New System.Drawing.Point(472, 179)
        Me.txtToPrintDate06.Name = "txtToPrintDate06"
        Me.txtToPrintDate06.Size = New System.Drawing.Size(150, 20)
        Me.txtToPrintDate02.Location = New System.Drawing.Point(628, 179)
        Me.txtToPrintDate02.Name = "txtToPrintDate02"
        Me.txtToPrintDate02.Size = New System.Drawing.Size(150, 20)
        Me.txtToPrintDate07.Location = New System.Drawing.Point(4, 204)
        Me.txtToPrintDate07.Name = "txtToPrintDate07"
        Me.txtToPrintDate07.Size = New System.Drawing.Size(150, 20)
        Me.txtToPrintDate08.Location = New System.Drawing.Point(160, 204)
        Me.txtToPrintDate08.Name = "txtToPrintDate08"
        Me.txtToPrintDate08.Size = New System.Drawing.Size(150, 20)
        Me.txtToPrintDate09.Location = New System.Drawing.Point(316, 204)
        Me.txtToPrintDate09.Name = "txtToPrintDate09"
        Me.txtToPrintDate09.Size = New System.Drawing.Size(150, 20)
        Me.txtToPrintDate10.Location = New System.Drawing.Point(472, 204)
        Me.txtToPrintDate10.Name = "txtToPrintDate10"
        Me.txtToPrintDate10.Size = New System.Drawing.Size(150, 20)
        Me.txtToPrintDate11.Location = New System.Drawing.Point(628, 204)
        Me.txtToPrintDate11.Name = "txtToPrintDate11"
        Me.txtToPrintDate11.Size = New System.Drawing.Size(150, 20)
        Me.chkLetter07.Location = New System.Drawing.Point(4, 229)
        Me.chkLetter07.Name = "chkLetter07"
        Me.chkLetter07.Size = New System.Drawing.Size(150, 20)
        Me.chkLetter07.Text = "Letter 07"
        Me.txtToPrintDate03.Location = New System.Drawing.Point(160, 229)
        Me.txtToPrintDate03.Name = "txtToPrintDate03"
        Me.txtToPrintDate03.Size = New System.Drawing.Size(150, 20)
        Me.Label268.Location = New System.Drawing.Point(4, 542)
        Me.Label268.Name = "Label268"
        Me.Label268.Size = New System.Drawing.Size(164, 20)
        Me.Label268.Text = "Letter Review Date 1"
        Me.txtLetterReviewDate1.Location = New System.Drawing.Point(174, 542)
        Me.txtLetterReviewDate1.Name = "txtLetterReviewDate1"
        Me.txtLetterReviewDate1.Size = New System.Drawing.Size(150, 20)
        Me.Label269.Location = New System.Drawing.Point(330, 542)
        Me.Label269.Name = "Label269"
        Me.Label269.Size = New System.Drawing.Size(150, 20)
        Me.Label270.Location = New System.Drawing.Point(486, 542)
        Me.Label270.Name = "Label270"
        Me.Label270.Size = New System.Drawing.Size(150, 20)
        Me.Label143.Location = New System.Drawing.Point(642, 542)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(150, 20)
        Me.lbl274.Location = New System.Drawing.Point(4, 567)
        Me.lbl274.Name = "lbl274"
        Me.lbl274.Size = New System.Drawing.Size(150, 20)
        Me.txtLetterReviewDate2.Location = New System.Drawing.Point(160, 417)
        Me.txtLetterReviewDate2.Name = "txtLetterReviewDate2"
        Me.txtLetterReviewDate2.Size = New System.Drawing.Size(150, 20)
        Me.lstReview.Location = New System.Drawing.Point(4, 154)
        Me.lstReview.Name = "lstReview"
        Me.lstReview.Size = New System.Drawing.Size(310, 95)
        Me.Label277.Location = New System.Drawing.Point(160, 567)
        Me.Label277.Name = "Label277"
        Me.Label277.Size = New System.Drawing.Size(150, 20)
        Me.Label278.Location = New System.Drawing.Point(316, 567)
        Me.Label278.Name = "Label278"
        Me.Label278.Size = New System.Drawing.Size(150, 20)
        Me.Label245.Location = New System.Drawing.Point(472, 567)
        Me.Label245.Name = "Label245"
        Me.Label245.Size = New System.Drawing.Size(150, 20)
        Me.Label224.Location = New System.Drawing.Point(4, 592)
        Me.Label224.Name = "Label224"
        Me.Label224.Size = New System.Drawing.Size(150, 20)
        Me.Label224.Text = "Due Date 121"
        Me.txtDueDate121.Location = New System.Drawing.Point(160, 592)
        Me.txtDueDate121.Name = "txtDueDate121"
        Me.txtDueDate121.Size = New System.Drawing.Size(150, 20)
        Me.lblPrintedDate121.Location = New System.Drawing.Point(316, 592)
        Me.lblPrintedDate121.Name = "lblPrintedDate121"
        Me.lblPrintedDate121.Size = New System.Drawing.Size(150, 20)
        Me.lblPrintedDate121.Text = ""
        Me.txtToPrintDate121.Location = New System.Drawing.Point(472, 592)
        Me.txtToPrintDate121.Name = "txtToPrintDate121"
        Me.txtToPrintDate121.Size = New System.Drawing.Size(150, 20)
        Me.chkLetter121.Location = New System.Drawing.Point(628, 592)
        Me.chkLetter121.Name = "chkLetter121"
        Me.chkLetter121.Size = New System.Drawing.Size(150, 20)
        Me.chkLetter121.Text = "Letter 121"
        Me.Label363.Location = New System.Drawing.Point(316, 229)
        Me.Label363.Name = "Label363"
        Me.Label363.Size = New System.Drawing.Size(150, 20)
        Me.Label363.Text = "Review Date"
        Me.txtReviewDate.Location = New System.Drawing.Point(472, 229)
        Me.txtReviewDate.Name = "txtReviewDate"
        Me.txtReviewDate.Size = New System.Drawing.Size(150, 20)
        Me.txtNumberofDays.Location = New System.Drawing.Point(628, 229)
        Me.txtNumberofDays.Name = "txtNumberofDays"
        Me.txtNumberofDays.Size = New System.Drawing.Size(150, 20)
        Me.Label364.Location = New System.Drawing.Point(4, 254)
        Me.Label364.Name = "Label364"
        Me.Label364.Size = New System.Drawing.Size(150, 20)
        Me.rdoMonthly.Location = New System.Drawing.Point(160, 254)
        Me.rdoMonthly.Name = "rdoMonthly"
        Me.rdoMonthly.Size = New System.Drawing.Size(150, 20)
        Me.rdoMonthly.Text = "Monthly"
        Me.rdoDays.Location = New System.Drawing.Point(316, 254)
        Me.rdoDays.Name = "rdoDays"
        Me.rdoDays.Size = New System.Drawing.Size(150, 20)
        Me.rdoDays.Text = "Days"
        Me.cmdResetDates.Location = New System.Drawing.Point(472, 254)
        Me.cmdResetDates.Name = "cmdResetDates"
        Me.cmdResetDates.Size = New System.Drawing.Size(150, 23)
        Me.cmdResetDates.Text = "Reset Dates"
        Me.Label221.Location = New System.Drawing.Point(628, 254)
        Me.Label221.Name = "Label221"
        Me.Label221.Size = New System.Drawing.Size(150, 20)
        Me.Label228.Location = New System.Drawing.Point(4, 282)
        Me.Label228.Name = "Label228"
        Me.Label228.Size = New System.Drawing.Size(150, 20)
        Me.Label229.Location = New System.Drawing.Point(160, 282)
        Me.Label229.Name = "Label229"
        Me.Label229.Size = New System.Drawing.Size(150, 20)
        Me.Label230.Location = New System.Drawing.Point(316, 282)
        Me.Label230.Name = "Label230"
        Me.Label230.Size = New System.Drawing.Size(150, 20)
        Me.Label279.Location = New System.Drawing.Point(472, 282)
        Me.Label279.Name = "Label279"
        Me.Label279.Size = New System.Drawing.Size(150, 20)
        Me.Label314.Location = New System.Drawing.Point(628, 282)
        Me.Label314.Name = "Label314"
        Me.Label314.Size = New System.Drawing.Size(150, 20)
        Me.Label337.Location = New System.Drawing.Point(4, 307)
        Me.Label337.Name = "Label337"
        Me.Label337.Size = New System.Drawing.Size(150, 20)
        Me.Label340.Location = New System.Drawing.Point(160, 307)
        Me.Label340.Name = "Label340"
        Me.Label340.Size = New System.Drawing.Size(150, 20)
        Me.Label341.Location = New System.Drawing.Point(316, 307)
        Me.Label341.Name = "Label341"
        Me.Label341.Size = New System.Drawing.Size(150, 20)
        Me.Label342.Location = New System.Drawing.Point(472, 307)
        Me.Label342.Name = "Label342"
        Me.Label342.Size = New System.Drawing.Size(150, 20)
        Me.Label345.Location = New System.Drawing.Point(628, 307)
        Me.Label345.Name = "Label345"
        Me.Label345.Size = New System.Drawing.Size(150, 20)
        Me.Label346.Location = New System.Drawing.Point(4, 332)
        Me.Label346.Name = "Label346"
        Me.Label346.Size = New System.Drawing.Size(150, 20)
        Me.Label347.Location = New System.Drawing.Point(160, 332)
        Me.Label347.Name = "Label347"
        Me.Label347.Size = New System.Drawing.Size(150, 20)
        Me.Label348.Location = New System.Drawing.Point(316, 332)
        Me.Label348.Name = "Label348"
        Me.Label348.Size = New System.Drawing.Size(150, 20)
        Me.Label349.Location = New System.Drawing.Point(472, 332)
        Me.Label349.Name = "Label349"
        Me.Label349.Size = New System.Drawing.Size(150, 20)
        Me.Label350.Location = New System.Drawing.Point(628, 332)
        Me.Label350.Name = "Label350"
        Me.Label350.Size = New System.Drawing.Size(150, 20)
        Me.Label351.Location = New System.Drawing.Point(4, 357)
        Me.Label351.Name = "Label351"
        Me.Label351.Size = New System.Drawing.Size(150, 20)
        Me.Label352.Location = New System.Drawing.Point(160, 357)
        Me.Label352.Name = "Label352"
        Me.Label352.Size = New System.Drawing.Size(150, 20)
        Me.Label353.Location = New System.Drawing.Point(316, 357)
        Me.Label353.Name = "Label353"
        Me.Label353.Size = New System.Drawing.Size(150, 20)
        Me.Label354.Location = New System.Drawing.Point(472, 357)
        Me.Label354.Name = "Label354"
        Me.Label354.Size = New System.Drawing.Size(150, 20)
        Me.Label355.Location = New System.Drawing.Point(628, 357)
        Me.Label355.Name = "Label355"
        Me.Label355.Size = New System.Drawing.Size(150, 20)
        Me.Label356.Location = New System.Drawing.Point(4, 382)
        Me.Label356.Name = "Label356"
        Me.Label356.Size = New System.Drawing.Size(150, 20)
        Me.Label357.Location = New System.Drawing.Point(160, 382)
        Me.Label357.Name = "Label357"
        Me.Label357.Size = New System.Drawing.Size(150, 20)
        Me.Label358.Location = New System.Drawing.Point(316, 382)
        Me.Label358.Name = "Label358"
        Me.Label358.Size = New System.Drawing.Size(150, 20)
        Me.Label359.Location = New System.Drawing.Point(472, 382)
        Me.Label359.Name = "Label359"
        Me.Label359.Size = New System.Drawing.Size(150, 20)
        Me.Label360.Location = New System.Drawing.Point(628, 382)
        Me.Label360.Name = "Label360"
        Me.Label360.Size = New System.Drawing.Size(150, 20)
        Me.Label361.Location = New System.Drawing.Point(4, 407)
        Me.Label361.Name = "Label361"
        Me.Label361.Size = New System.Drawing.Size(150, 20)
        Me.Label362.Location = New System.Drawing.Point(160, 407)
        Me.Label362.Name = "Label362"
        Me.Label362.Size = New System.Drawing.Size(150, 20)
        Me.Label146.Location = New System.Drawing.Point(316, 407)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(150, 20)
        Me.Label146.Text = "Payment Start Date"
        Me.txtPaymentStartDate.Location = New System.Drawing.Point(472, 407)
        Me.txtPaymentStartDate.Name = "txtPaymentStartDate"
        Me.txtPaymentStartDate.Size = New System.Drawing.Size(150, 20)
        Me.tbcControl4.Location = New System.Drawing.Point(4, 4)
        Me.tbcControl4.Name = "tbcControl4"
        Me.tbcControl4.Size = New System.Drawing.Size(958, 400)
        Me.tbcControl4.Text = "tbc Control 4"
        Me.tbcControl4.Controls.Add(Me.TabDebtorPayments)
        Me.tbcControl4.Controls.Add(Me.TabCreditorPayments)
        Me.TabDebtorPayments.Name = "TabDebtorPayments"
        Me.TabDebtorPayments.Text = "Debtor Payments"
        Me.TabDebtorPayments.AutoScroll = True
        Me.TabDebtorPayments.Controls.Add(Me.txtDate4)
        Me.TabDebtorPayments.Controls.Add(Me.txtPayment1)
        Me.TabDebtorPayments.Controls.Add(Me.txtPayment2)
        Me.TabDebtorPayments.Controls.Add(Me.txtPayment3)
        Me.TabDebtorPayments.Controls.Add(Me.txtPayment4)
        Me.TabDebtorPayments.Controls.Add(Me.txtRebate2)
        Me.TabDebtorPayments.Controls.Add(Me.txtRebate3)
        Me.TabDebtorPayments.Controls.Add(Me.txtRebate4)
        Me.TabDebtorPayments.Controls.Add(Me.txtRecoveryFees1)
        Me.TabDebtorPayments.Controls.Add(Me.txtRecoveryFees2)
        Me.TabDebtorPayments.Controls.Add(Me.txtRecoveryFees3)
        Me.TabDebtorPayments.Controls.Add(Me.txtRecoveryFees4)
        Me.TabDebtorPayments.Controls.Add(Me.txtCreditorFees1)
        Me.TabDebtorPayments.Controls.Add(Me.txtCreditorFees2)
        Me.TabDebtorPayments.Controls.Add(Me.txtCreditorFees3)
        Me.TabDebtorPayments.Controls.Add(Me.txtCreditorFees4)
        Me.TabDebtorPayments.Controls.Add(Me.txtCourtCosts4)
        Me.TabDebtorPayments.Controls.Add(Me.txtCourtCosts3)
        Me.TabDebtorPayments.Controls.Add(Me.txtCourtCosts2)
        Me.TabDebtorPayments.Controls.Add(Me.txtCourtCosts1)
        Me.TabDebtorPayments.Controls.Add(Me.txtRebate1)
        Me.TabDebtorPayments.Controls.Add(Me.txtDate1)
        Me.TabDebtorPayments.Controls.Add(Me.Label320)
        Me.TabDebtorPayments.Controls.Add(Me.Label319)
        Me.TabDebtorPayments.Controls.Add(Me.Label318)
        Me.TabDebtorPayments.Controls.Add(Me.Label317)
        Me.TabDebtorPayments.Controls.Add(Me.Label316)
        Me.TabDebtorPayments.Controls.Add(Me.Label315)
        Me.TabDebtorPayments.Controls.Add(Me.Label321)
        Me.TabDebtorPayments.Controls.Add(Me.txtPayment5)
        Me.TabDebtorPayments.Controls.Add(Me.txtRebate5)
        Me.TabDebtorPayments.Controls.Add(Me.txtRecoveryFees5)
        Me.TabDebtorPayments.Controls.Add(Me.txtCreditorFees5)
        Me.TabDebtorPayments.Controls.Add(Me.txtCourtCosts5)
        Me.TabDebtorPayments.Controls.Add(Me.txtDate5)
        Me.TabDebtorPayments.Controls.Add(Me.cboDebtorPay4)
        Me.TabDebtorPayments.Controls.Add(Me.cboDebtorPay3)
        Me.TabDebtorPayments.Controls.Add(Me.cboDebtorPay2)
        Me.TabDebtorPayments.Controls.Add(Me.cboDebtorPay1)
        Me.TabDebtorPayments.Controls.Add(Me.Label135)
        Me.TabDebtorPayments.Controls.Add(Me.Label134)
        Me.TabDebtorPayments.Controls.Add(Me.Label133)
        Me.TabDebtorPayments.Controls.Add(Me.cboDebtorPay5)
        Me.TabDebtorPayments.Controls.Add(Me.txtPaidBy5)
        Me.TabDebtorPayments.Controls.Add(Me.txtPaidBy1)
        Me.TabDebtorPayments.Controls.Add(Me.txtPaidBy2)
        Me.TabDebtorPayments.Controls.Add(Me.txtPaidBy3)
        Me.TabDebtorPayments.Controls.Add(Me.txtPaidBy4)
        Me.TabDebtorPayments.Controls.Add(Me.cboPaidID)
        Me.TabDebtorPayments.Controls.Add(Me.txtPTPAmount10)
        Me.TabDebtorPayments.Controls.Add(Me.txtPTPAmount9)
        Me.TabDebtorPayments.Controls.Add(Me.txtPTPAmount8)
        Me.TabDebtorPayments.Controls.Add(Me.txtPTPAmount7)
        Me.TabDebtorPayments.Controls.Add(Me.txtPTPAmount6)
        Me.TabDebtorPayments.Controls.Add(Me.txtPTPAmount5)
        Me.TabDebtorPayments.Controls.Add(Me.txtPTPAmount4)
        Me.TabDebtorPayments.Controls.Add(Me.txtPTPAmount3)
        Me.TabDebtorPayments.Controls.Add(Me.txtPTPAmount2)
        Me.TabDebtorPayments.Controls.Add(Me.txtPTPAmount1)
        Me.TabDebtorPayments.Controls.Add(Me.txtRecordID5)
        Me.TabDebtorPayments.Controls.Add(Me.txtRecordID4)
        Me.TabDebtorPayments.Controls.Add(Me.txtRecordID3)
        Me.TabDebtorPayments.Controls.Add(Me.txtRecordID2)
        Me.TabDebtorPayments.Controls.Add(Me.txtRecordID1)
        Me.TabDebtorPayments.Controls.Add(Me.Panel20)
        Me.TabDebtorPayments.Controls.Add(Me.txtDate2)
        Me.TabDebtorPayments.Controls.Add(Me.txtDate3)
        Me.TabCreditorPayments.Name = "TabCreditorPayments"
        Me.TabCreditorPayments.Text = "Creditor Payments"
        Me.TabCreditorPayments.AutoScroll = True
        Me.TabCreditorPayments.Controls.Add(Me.txtPrincipalPerC1)
        Me.TabCreditorPayments.Controls.Add(Me.txtOJCFeesPerC1)
        Me.TabCreditorPayments.Controls.Add(Me.txtCostsPerC1)
        Me.TabCreditorPayments.Controls.Add(Me.txtPaidPreAssignment)
        Me.TabCreditorPayments.Controls.Add(Me.Label332)
        Me.TabCreditorPayments.Controls.Add(Me.Label331)
        Me.TabCreditorPayments.Controls.Add(Me.Label330)
        Me.TabCreditorPayments.Controls.Add(Me.Label329)
        Me.TabCreditorPayments.Controls.Add(Me.Label328)
        Me.TabCreditorPayments.Controls.Add(Me.Label327)
        Me.TabCreditorPayments.Controls.Add(Me.Label323)
        Me.TabCreditorPayments.Controls.Add(Me.Label333)
        Me.TabCreditorPayments.Controls.Add(Me.Label336)
        Me.TabCreditorPayments.Controls.Add(Me.lblTotalIntPrin2)
        Me.TabCreditorPayments.Controls.Add(Me.Label339)
        Me.TabCreditorPayments.Controls.Add(Me.Label338)
        Me.TabCreditorPayments.Controls.Add(Me.lblTotalIntPrin1)
        Me.TabCreditorPayments.Controls.Add(Me.lblTotalIntPrin3)
        Me.TabCreditorPayments.Controls.Add(Me.lblTotalIntPrin4)
        Me.TabCreditorPayments.Controls.Add(Me.Label343)
        Me.TabCreditorPayments.Controls.Add(Me.Label344)
        Me.TabCreditorPayments.Controls.Add(Me.Panel9)
        Me.TabCreditorPayments.Controls.Add(Me.lstCreditorsPaid)
        Me.TabCreditorPayments.Controls.Add(Me.cboCPPay)
        Me.TabCreditorPayments.Controls.Add(Me.lstOtherCreditors)
        Me.TabCreditorPayments.Controls.Add(Me.cmdRemoveOtherCreditors)
        Me.TabCreditorPayments.Controls.Add(Me.cmdSaveOtherCreditors)
        Me.TabCreditorPayments.Controls.Add(Me.cmdRemoveCreditorsPaid)
        Me.TabCreditorPayments.Controls.Add(Me.cmdSaveCreditorsPaid)
        Me.TabCreditorPayments.Controls.Add(Me.txtOJCPayment)
        Me.TabCreditorPayments.Controls.Add(Me.txtPaymentMemo)
        Me.TabCreditorPayments.Controls.Add(Me.txtOJCDate)
        Me.TabCreditorPayments.Controls.Add(Me.cmdEditOtherCreditors)
        Me.TabCreditorPayments.Controls.Add(Me.cmdClearOtherCreditors)
        Me.TabCreditorPayments.Controls.Add(Me.lblCreditor2Name)
        Me.TabCreditorPayments.Controls.Add(Me.txtCostsPerC2)
        Me.TabCreditorPayments.Controls.Add(Me.txtOJCFeesPerC2)
        Me.TabCreditorPayments.Controls.Add(Me.txtPrincipalPerC2)
        Me.TabCreditorPayments.Controls.Add(Me.lstOwedCreditors)
        Me.TabCreditorPayments.Controls.Add(Me.cmdEditCreditorsPaid)
        Me.TabCreditorPayments.Controls.Add(Me.cmdClearCreditorsPaid)
        Me.TabCreditorPayments.Controls.Add(Me.Label89)
        Me.TabCreditorPayments.Controls.Add(Me.txtCreditorsPaidRecordID)
        Me.TabCreditorPayments.Controls.Add(Me.Label91)
        Me.TabCreditorPayments.Controls.Add(Me.Label90)
        Me.TabCreditorPayments.Controls.Add(Me.Label95)
        Me.TabCreditorPayments.Controls.Add(Me.Label92)
        Me.TabCreditorPayments.Controls.Add(Me.Label58)
        Me.TabCreditorPayments.Controls.Add(Me.txtCreditor2ID)
        Me.TabCreditorPayments.Controls.Add(Me.Label93)
        Me.TabCreditorPayments.Controls.Add(Me.Label162)
        Me.TabCreditorPayments.Controls.Add(Me.Label163)
        Me.TabCreditorPayments.Controls.Add(Me.Label164)
        Me.TabCreditorPayments.Controls.Add(Me.txtOtherCreditorsRecordID)
        Me.TabCreditorPayments.Controls.Add(Me.Label161)
        Me.TabCreditorPayments.Controls.Add(Me.Label602)
        Me.TabCreditorPayments.Controls.Add(Me.Label584)
        Me.TabCreditorPayments.Controls.Add(Me.Label583)
        Me.TabCreditorPayments.Controls.Add(Me.Label582)
        Me.TabCreditorPayments.Controls.Add(Me.Label581)
        Me.TabCreditorPayments.Controls.Add(Me.Label580)
        Me.TabCreditorPayments.Controls.Add(Me.Label579)
        Me.TabCreditorPayments.Controls.Add(Me.Label423)
        Me.TabCreditorPayments.Controls.Add(Me.Label411)
        Me.TabCreditorPayments.Controls.Add(Me.Label410)
        Me.TabCreditorPayments.Controls.Add(Me.Label408)
        Me.TabCreditorPayments.Controls.Add(Me.Label407)
        Me.TabCreditorPayments.Controls.Add(Me.Label404)
        Me.TabCreditorPayments.Controls.Add(Me.Label397)
        Me.TabCreditorPayments.Controls.Add(Me.Label335)
        Me.TabCreditorPayments.Controls.Add(Me.Label334)
        Me.TabCreditorPayments.Controls.Add(Me.Label326)
        Me.TabCreditorPayments.Controls.Add(Me.Label325)
        Me.TabCreditorPayments.Controls.Add(Me.Label324)
        Me.TabCreditorPayments.Controls.Add(Me.Label322)
        Me.TabCreditorPayments.Controls.Add(Me.Label203)
        Me.TabCreditorPayments.Controls.Add(Me.Label192)
        Me.TabCreditorPayments.Controls.Add(Me.Label184)
        Me.TabCreditorPayments.Controls.Add(Me.Label182)
        Me.TabCreditorPayments.Controls.Add(Me.Label181)
        Me.TabCreditorPayments.Controls.Add(Me.Label179)
        Me.TabCreditorPayments.Controls.Add(Me.Label178)
        Me.TabCreditorPayments.Controls.Add(Me.Label176)
        Me.TabCreditorPayments.Controls.Add(Me.Label175)
        Me.TabCreditorPayments.Controls.Add(Me.Label173)
        Me.TabCreditorPayments.Controls.Add(Me.DateTimePicker11)
        Me.TabCreditorPayments.Controls.Add(Me.Label217)
        Me.TabCreditorPayments.Controls.Add(Me.txtNextNumber)
        Me.TabCreditorPayments.Controls.Add(Me.cmdChecksIssued)
        Me.TabCreditorPayments.Controls.Add(Me.PanelOtherCreditors)
        Me.TabCreditorPayments.Controls.Add(Me.PanelCreditorsPaid)
        Me.TabCreditorPayments.Controls.Add(Me.PanelOwedCreditors)
        Me.Label57.Location = New System.Drawing.Point(160, 104)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(150, 20)
        Me.Label59.Location = New System.Drawing.Point(316, 104)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(150, 20)
        Me.Label59.Text = "Account Type 4"
        Me.txtAccountType4.Location = New System.Drawing.Point(472, 104)
        Me.txtAccountType4.Name = "txtAccountType4"
        Me.txtAccountType4.Size = New System.Drawing.Size(150, 20)
        Me.txtAccountType5.Location = New System.Drawing.Point(628, 104)
        Me.txtAccountType5.Name = "txtAccountType5"
        Me.txtAccountType5.Size = New System.Drawing.Size(150, 20)
        Me.txtAccountType3.Location = New System.Drawing.Point(4, 129)
        Me.txtAccountType3.Name = "txtAccountType3"
        Me.txtAccountType3.Size = New System.Drawing.Size(150, 20)
        Me.txtAccountType2.Location = New System.Drawing.Point(160, 129)
        Me.txtAccountType2.Name = "txtAccountType2"
        Me.txtAccountType2.Size = New System.Drawing.Size(150, 20)
        Me.txtAccountType1.Location = New System.Drawing.Point(316, 129)
        Me.txtAccountType1.Name = "txtAccountType1"
        Me.txtAccountType1.Size = New System.Drawing.Size(150, 20)
        Me.Label60.Location = New System.Drawing.Point(472, 29)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(150, 20)
        Me.Label63.Location = New System.Drawing.Point(4, 54)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(150, 20)
        Me.Label63.Text = "ASSETS 11"
        Me.txtASSETS11.Location = New System.Drawing.Point(160, 54)
        Me.txtASSETS11.Name = "txtASSETS11"
        Me.txtASSETS11.Size = New System.Drawing.Size(150, 20)
        Me.txtASSETSDATE11.Location = New System.Drawing.Point(316, 54)
        Me.txtASSETSDATE11.Name = "txtASSETSDATE11"
        Me.txtASSETSDATE11.Size = New System.Drawing.Size(150, 20)
        Me.Label64.Location = New System.Drawing.Point(472, 54)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(150, 20)
        Me.Label65.Location = New System.Drawing.Point(628, 54)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(150, 20)
        Me.Label66.Location = New System.Drawing.Point(4, 79)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(150, 20)
        Me.Label66.Text = "OTHER 31"
        Me.txtOTHER31.Location = New System.Drawing.Point(160, 79)
        Me.txtOTHER31.Name = "txtOTHER31"
        Me.txtOTHER31.Size = New System.Drawing.Size(150, 20)
        Me.txtOTHER41.Location = New System.Drawing.Point(316, 79)
        Me.txtOTHER41.Name = "txtOTHER41"
        Me.txtOTHER41.Size = New System.Drawing.Size(150, 20)
        Me.txtOtherDate41.Location = New System.Drawing.Point(472, 79)
        Me.txtOtherDate41.Name = "txtOtherDate41"
        Me.txtOtherDate41.Size = New System.Drawing.Size(150, 20)
        Me.Label251.Location = New System.Drawing.Point(4, 104)
        Me.Label251.Name = "Label251"
        Me.Label251.Size = New System.Drawing.Size(150, 20)
        Me.Label251.Text = "Other Date 31"
        Me.txtOtherDate31.Location = New System.Drawing.Point(160, 104)
        Me.txtOtherDate31.Name = "txtOtherDate31"
        Me.txtOtherDate31.Size = New System.Drawing.Size(150, 20)
        Me.Label157.Location = New System.Drawing.Point(316, 104)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(150, 20)
        Me.Label157.Text = "Other Date 21"
        Me.txtOtherDate21.Location = New System.Drawing.Point(472, 104)
        Me.txtOtherDate21.Name = "txtOtherDate21"
        Me.txtOtherDate21.Size = New System.Drawing.Size(150, 20)
        Me.Label154.Location = New System.Drawing.Point(4, 129)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(150, 20)
        Me.Label154.Text = "Other Date 11"
        Me.txtOtherDate11.Location = New System.Drawing.Point(160, 129)
        Me.txtOtherDate11.Name = "txtOtherDate11"
        Me.txtOtherDate11.Size = New System.Drawing.Size(150, 20)
        Me.Label149.Location = New System.Drawing.Point(316, 129)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(150, 20)
        Me.txtOtherDate42.Location = New System.Drawing.Point(628, 4)
        Me.txtOtherDate42.Name = "txtOtherDate42"
        Me.txtOtherDate42.Size = New System.Drawing.Size(150, 20)
        Me.Label252.Location = New System.Drawing.Point(4, 29)
        Me.Label252.Name = "Label252"
        Me.Label252.Size = New System.Drawing.Size(150, 20)
        Me.Label252.Text = "Other Date 32"
        Me.txtOtherDate32.Location = New System.Drawing.Point(160, 29)
        Me.txtOtherDate32.Name = "txtOtherDate32"
        Me.txtOtherDate32.Size = New System.Drawing.Size(150, 20)
        Me.Label254.Location = New System.Drawing.Point(316, 29)
        Me.Label254.Name = "Label254"
        Me.Label254.Size = New System.Drawing.Size(150, 20)
        Me.Label254.Text = "OTHER 32"
        Me.txtOTHER32.Location = New System.Drawing.Point(472, 29)
        Me.txtOTHER32.Name = "txtOTHER32"
        Me.txtOTHER32.Size = New System.Drawing.Size(150, 20)
        Me.txtOTHER42.Location = New System.Drawing.Point(628, 29)
        Me.txtOTHER42.Name = "txtOTHER42"
        Me.txtOTHER42.Size = New System.Drawing.Size(150, 20)
        Me.txtASSETS22.Location = New System.Drawing.Point(4, 54)
        Me.txtASSETS22.Name = "txtASSETS22"
        Me.txtASSETS22.Size = New System.Drawing.Size(150, 20)
        Me.txtASSETSDATE22.Location = New System.Drawing.Point(160, 54)
        Me.txtASSETSDATE22.Name = "txtASSETSDATE22"
        Me.txtASSETSDATE22.Size = New System.Drawing.Size(150, 20)
        Me.Label260.Location = New System.Drawing.Point(316, 54)
        Me.Label260.Name = "Label260"
        Me.Label260.Size = New System.Drawing.Size(150, 20)
        Me.Label262.Location = New System.Drawing.Point(472, 54)
        Me.Label262.Name = "Label262"
        Me.Label262.Size = New System.Drawing.Size(150, 20)
        Me.Label262.Text = "Other Date 22"
        Me.txtOtherDate22.Location = New System.Drawing.Point(628, 54)
        Me.txtOtherDate22.Name = "txtOtherDate22"
        Me.txtOtherDate22.Size = New System.Drawing.Size(150, 20)
        Me.Label265.Location = New System.Drawing.Point(4, 79)
        Me.Label265.Name = "Label265"
        Me.Label265.Size = New System.Drawing.Size(150, 20)
        Me.Label266.Location = New System.Drawing.Point(160, 79)
        Me.Label266.Name = "Label266"
        Me.Label266.Size = New System.Drawing.Size(150, 20)
        Me.Label266.Text = "Other Date 12"
        Me.txtOtherDate12.Location = New System.Drawing.Point(316, 79)
        Me.txtOtherDate12.Name = "txtOtherDate12"
        Me.txtOtherDate12.Size = New System.Drawing.Size(150, 20)
        Me.Label297.Location = New System.Drawing.Point(472, 129)
        Me.Label297.Name = "Label297"
        Me.Label297.Size = New System.Drawing.Size(150, 20)
        Me.Label297.Text = "Account Value"
        Me.txtAccountValue.Location = New System.Drawing.Point(628, 129)
        Me.txtAccountValue.Name = "txtAccountValue"
        Me.txtAccountValue.Size = New System.Drawing.Size(150, 20)
        Me.chkMarkDebtor1.Location = New System.Drawing.Point(784, 759)
        Me.chkMarkDebtor1.Name = "chkMarkDebtor1"
        Me.chkMarkDebtor1.Size = New System.Drawing.Size(150, 20)
        Me.chkMarkDebtor1.Text = "Mark Debtor 1"
        Me.chkIsJudgment1.Location = New System.Drawing.Point(4, 784)
        Me.chkIsJudgment1.Name = "chkIsJudgment1"
        Me.chkIsJudgment1.Size = New System.Drawing.Size(150, 20)
        Me.chkIsJudgment1.Text = "Is Judgment 1"
        Me.chkIsCollection1.Location = New System.Drawing.Point(160, 784)
        Me.chkIsCollection1.Name = "chkIsCollection1"
        Me.chkIsCollection1.Size = New System.Drawing.Size(150, 20)
        Me.chkIsCollection1.Text = "Is Collection 1"
        Me.chkActivePayment1.Location = New System.Drawing.Point(316, 784)
        Me.chkActivePayment1.Name = "chkActivePayment1"
        Me.chkActivePayment1.Size = New System.Drawing.Size(150, 20)
        Me.chkActivePayment1.Text = "Active Payment 1"
        Me.chkActiveExecution1.Location = New System.Drawing.Point(472, 784)
        Me.chkActiveExecution1.Name = "chkActiveExecution1"
        Me.chkActiveExecution1.Size = New System.Drawing.Size(150, 20)
        Me.chkActiveExecution1.Text = "Active Execution 1"
        Me.chkActiveDebtor1.Location = New System.Drawing.Point(628, 784)
        Me.chkActiveDebtor1.Name = "chkActiveDebtor1"
        Me.chkActiveDebtor1.Size = New System.Drawing.Size(150, 20)
        Me.chkActiveDebtor1.Text = "Active Debtor 1"
        Me.chkActiveDebtor2.Location = New System.Drawing.Point(316, 834)
        Me.chkActiveDebtor2.Name = "chkActiveDebtor2"
        Me.chkActiveDebtor2.Size = New System.Drawing.Size(150, 20)
        Me.chkActiveDebtor2.Text = "Active Debtor 2"
        Me.chkActiveExecution2.Location = New System.Drawing.Point(472, 834)
        Me.chkActiveExecution2.Name = "chkActiveExecution2"
        Me.chkActiveExecution2.Size = New System.Drawing.Size(150, 20)
        Me.chkActiveExecution2.Text = "Active Execution 2"
        Me.chkActivePayment2.Location = New System.Drawing.Point(628, 834)
        Me.chkActivePayment2.Name = "chkActivePayment2"
        Me.chkActivePayment2.Size = New System.Drawing.Size(150, 20)
        Me.chkActivePayment2.Text = "Active Payment 2"
        Me.chkIsCollection2.Location = New System.Drawing.Point(784, 834)
        Me.chkIsCollection2.Name = "chkIsCollection2"
        Me.chkIsCollection2.Size = New System.Drawing.Size(150, 20)
        Me.chkIsCollection2.Text = "Is Collection 2"
        Me.chkIsJudgment2.Location = New System.Drawing.Point(4, 859)
        Me.chkIsJudgment2.Name = "chkIsJudgment2"
        Me.chkIsJudgment2.Size = New System.Drawing.Size(150, 20)
        Me.chkIsJudgment2.Text = "Is Judgment 2"
        Me.chkCreditorMarked1.Location = New System.Drawing.Point(472, 663)
        Me.chkCreditorMarked1.Name = "chkCreditorMarked1"
        Me.chkCreditorMarked1.Size = New System.Drawing.Size(150, 20)
        Me.chkCreditorMarked1.Text = "Creditor Marked 1"
        Me.chkActiveCreditor1.Location = New System.Drawing.Point(628, 663)
        Me.chkActiveCreditor1.Name = "chkActiveCreditor1"
        Me.chkActiveCreditor1.Size = New System.Drawing.Size(150, 20)
        Me.chkActiveCreditor1.Text = "Active Creditor 1"
        Me.TabCurrentGarnishments.Name = "TabCurrentGarnishments"
        Me.TabCurrentGarnishments.Text = "Current Garnishments"
        Me.TabCurrentGarnishments.AutoScroll = True
        Me.TabCurrentGarnishments.Controls.Add(Me.Label369)
        Me.TabCurrentGarnishments.Controls.Add(Me.Label367)
        Me.TabCurrentGarnishments.Controls.Add(Me.txtDOB1)
        Me.TabCurrentGarnishments.Controls.Add(Me.Label366)
        Me.TabCurrentGarnishments.Controls.Add(Me.Label300)
        Me.TabCurrentGarnishments.Controls.Add(Me.Label298)
        Me.TabCurrentGarnishments.Controls.Add(Me.txtDebtorSSN1)
        Me.TabCurrentGarnishments.Controls.Add(Me.txtDOB4)
        Me.TabCurrentGarnishments.Controls.Add(Me.txtDebtorSSN4)
        Me.TabCurrentGarnishments.Controls.Add(Me.txtDOB3)
        Me.TabCurrentGarnishments.Controls.Add(Me.txtDebtorSSN3)
        Me.TabCurrentGarnishments.Controls.Add(Me.Label372)
        Me.TabCurrentGarnishments.Controls.Add(Me.txtDOB2)
        Me.TabCurrentGarnishments.Controls.Add(Me.Label375)
        Me.TabCurrentGarnishments.Controls.Add(Me.txtDebtorSSN2)
        Me.TabCurrentGarnishments.Controls.Add(Me.Label370)
        Me.TabCurrentGarnishments.Controls.Add(Me.Label368)
        Me.TabCurrentGarnishments.Controls.Add(Me.Label365)
        Me.TabCurrentGarnishments.Controls.Add(Me.txtStartDate)
        Me.TabCurrentGarnishments.Controls.Add(Me.Label387)
        Me.TabCurrentGarnishments.Controls.Add(Me.txtGarnisheeName)
        Me.TabCurrentGarnishments.Controls.Add(Me.Label388)
        Me.TabCurrentGarnishments.Controls.Add(Me.txtGarnishmentDescription)
        Me.TabCurrentGarnishments.Controls.Add(Me.txtGarnisheeContact)
        Me.TabCurrentGarnishments.Controls.Add(Me.Label385)
        Me.TabCurrentGarnishments.Controls.Add(Me.Label391)
        Me.TabCurrentGarnishments.Controls.Add(Me.txtGarnisheeAddress2)
        Me.TabCurrentGarnishments.Controls.Add(Me.Label390)
        Me.TabCurrentGarnishments.Controls.Add(Me.txtGarnisheeAddress1)
        Me.TabCurrentGarnishments.Controls.Add(Me.Label392)
        Me.TabCurrentGarnishments.Controls.Add(Me.txtGarnisheePhone)
        Me.TabCurrentGarnishments.Controls.Add(Me.GroupBox1)
        Me.TabCurrentGarnishments.Controls.Add(Me.Label393)
        Me.TabCurrentGarnishments.Controls.Add(Me.txtGarnishmentCounty)
        Me.TabCurrentGarnishments.Controls.Add(Me.chkGarnishmentMarked)
        Me.TabCurrentGarnishments.Controls.Add(Me.txtEndDate)
        Me.TabCurrentGarnishments.Controls.Add(Me.Label394)
        Me.TabCurrentGarnishments.Controls.Add(Me.txtGarnishmentNote)
        Me.TabCurrentGarnishments.Controls.Add(Me.txtGarnishDays)
        Me.TabCurrentGarnishments.Controls.Add(Me.lblUserDefinedG2)
        Me.TabCurrentGarnishments.Controls.Add(Me.txtGarnOther2)
        Me.TabCurrentGarnishments.Controls.Add(Me.lblUserDefinedG1)
        Me.TabCurrentGarnishments.Controls.Add(Me.txtGarnOther1)
        Me.TabCurrentGarnishments.Controls.Add(Me.lblUserDefinedG4)
        Me.TabCurrentGarnishments.Controls.Add(Me.txtGarnOther4)
        Me.TabCurrentGarnishments.Controls.Add(Me.lblUserDefinedG3)
        Me.TabCurrentGarnishments.Controls.Add(Me.txtGarnOther3)
        Me.TabCurrentGarnishments.Controls.Add(Me.lblUserDefinedG8)
        Me.TabCurrentGarnishments.Controls.Add(Me.txtGarnOther8)
        Me.TabCurrentGarnishments.Controls.Add(Me.lblUserDefinedG7)
        Me.TabCurrentGarnishments.Controls.Add(Me.txtGarnOther7)
        Me.TabCurrentGarnishments.Controls.Add(Me.lblUserDefinedG6)
        Me.TabCurrentGarnishments.Controls.Add(Me.txtGarnOther6)
        Me.TabCurrentGarnishments.Controls.Add(Me.lblUserDefinedG5)
        Me.TabCurrentGarnishments.Controls.Add(Me.txtGarnOther5)
        Me.TabCurrentGarnishments.Controls.Add(Me.Label618)
        Me.TabCurrentGarnishments.Controls.Add(Me.cboGarnishees)
        Me.TabCurrentGarnishments.Controls.Add(Me.cmdNewGarnishees)
        Me.TabCurrentGarnishments.Controls.Add(Me.txtGarnishee)
        Me.TabCurrentGarnishments.Controls.Add(Me.txtGarnisheeID)
        Me.TabCurrentGarnishments.Controls.Add(Me.cboDebtorName1)
        Me.TabCurrentGarnishments.Controls.Add(Me.cboDebtorName4)
        Me.TabCurrentGarnishments.Controls.Add(Me.cboDebtorName3)
        Me.TabCurrentGarnishments.Controls.Add(Me.cboDebtorName2)
        Me.TabCurrentGarnishments.Controls.Add(Me.CmdAddGarnishment)
        Me.TabCurrentGarnishments.Controls.Add(Me.txtGarnishmentID)
        Me.TabCurrentGarnishments.Controls.Add(Me.chkActiveGarnishment)
        Me.TabCurrentGarnishments.Controls.Add(Me.lstGarnishmentList)
        Me.TabCurrentGarnishments.Controls.Add(Me.txtDebtorAddress1)
        Me.TabCurrentGarnishments.Controls.Add(Me.txtDebtorAddress3)
        Me.TabCurrentGarnishments.Controls.Add(Me.txtDebtorAddress2)
        Me.TabCurrentGarnishments.Controls.Add(Me.txtDebtorAddress4)
        Me.TabCurrentGarnishments.Controls.Add(Me.Label103)
        Me.TabCurrentGarnishments.Controls.Add(Me.lstGarnisheeIdNumbers)
        Me.TabCurrentGarnishments.Controls.Add(Me.txtDebtorID1)
        Me.TabCurrentGarnishments.Controls.Add(Me.txtDebtorID4)
        Me.TabCurrentGarnishments.Controls.Add(Me.txtDebtorID3)
        Me.TabCurrentGarnishments.Controls.Add(Me.txtDebtorID2)
        Me.TabCurrentGarnishments.Controls.Add(Me.PickEndDate)
        Me.TabCurrentGarnishments.Controls.Add(Me.PickStartDate)
        Me.TabCurrentGarnishments.Controls.Add(Me.TxtGarnisheeNotes)
        Me.TabCurrentGarnishments.Controls.Add(Me.cmdSaveGarnishment)
        Me.TabCurrentGarnishments.Controls.Add(Me.lblLast4SSN1)
        Me.TabCurrentGarnishments.Controls.Add(Me.lblLast4SSN2)
        Me.TabCurrentGarnishments.Controls.Add(Me.txtLast4SSN1)
        Me.TabCurrentGarnishments.Controls.Add(Me.txtLast4SSN4)
        Me.TabCurrentGarnishments.Controls.Add(Me.txtLast4SSN3)
        Me.TabCurrentGarnishments.Controls.Add(Me.txtLast4SSN2)
        Me.TabCurrentGarnishments.Controls.Add(Me.PanelGarnishmentList)
        Me.TabCurrentGarnishments.Controls.Add(Me.Label428)
        Me.TabCurrentGarnishments.Controls.Add(Me.Label381)
        Me.TabCurrentGarnishments.Controls.Add(Me.TabControl6)
        Me.TabCurrentGarnishments.Controls.Add(Me.CmdSwap1)
        Me.TabCurrentGarnishments.Controls.Add(Me.CmdSwap2)
        Me.TabCurrentGarnishments.Controls.Add(Me.Label389)
        Me.TabCurrentGarnishments.Controls.Add(Me.Label430)
        Me.TabCurrentGarnishments.Controls.Add(Me.Label431)
        Me.TabCurrentGarnishments.Controls.Add(Me.CboDebtorName5)
        Me.TabCurrentGarnishments.Controls.Add(Me.txtDebtorID5)
        Me.TabCurrentGarnishments.Controls.Add(Me.Panel22)
        Me.Label369.Location = New System.Drawing.Point(172, 460)
        Me.Label369.Name = "Label369"
        Me.Label369.Size = New System.Drawing.Size(150, 20)
        Me.Label367.Location = New System.Drawing.Point(328, 460)
        Me.Label367.Name = "Label367"
        Me.Label367.Size = New System.Drawing.Size(150, 20)
        Me.Label367.Text = "DOB 1"
        Me.txtDOB1.Location = New System.Drawing.Point(484, 460)
        Me.txtDOB1.Name = "txtDOB1"
        Me.txtDOB1.Size = New System.Drawing.Size(150, 20)
        Me.Label366.Location = New System.Drawing.Point(640, 460)
        Me.Label366.Name = "Label366"
        Me.Label366.Size = New System.Drawing.Size(150, 20)
        Me.Label300.Location = New System.Drawing.Point(796, 460)
        Me.Label300.Name = "Label300"
        Me.Label300.Size = New System.Drawing.Size(150, 20)
        Me.Label298.Location = New System.Drawing.Point(4, 495)
        Me.Label298.Name = "Label298"
        Me.Label298.Size = New System.Drawing.Size(150, 20)
        Me.Label298.Text = "Debtor SSN 1"
        Me.txtDebtorSSN1.Location = New System.Drawing.Point(160, 495)
        Me.txtDebtorSSN1.Name = "txtDebtorSSN1"
        Me.txtDebtorSSN1.Size = New System.Drawing.Size(150, 20)
        Me.txtDOB4.Location = New System.Drawing.Point(316, 495)
        Me.txtDOB4.Name = "txtDOB4"
        Me.txtDOB4.Size = New System.Drawing.Size(150, 20)
        Me.txtDebtorSSN4.Location = New System.Drawing.Point(472, 495)
        Me.txtDebtorSSN4.Name = "txtDebtorSSN4"
        Me.txtDebtorSSN4.Size = New System.Drawing.Size(150, 20)
        Me.txtDOB3.Location = New System.Drawing.Point(628, 495)
        Me.txtDOB3.Name = "txtDOB3"
        Me.txtDOB3.Size = New System.Drawing.Size(150, 20)
        Me.txtDebtorSSN3.Location = New System.Drawing.Point(784, 495)
        Me.txtDebtorSSN3.Name = "txtDebtorSSN3"
        Me.txtDebtorSSN3.Size = New System.Drawing.Size(150, 20)
        Me.Label372.Location = New System.Drawing.Point(4, 520)
        Me.Label372.Name = "Label372"
        Me.Label372.Size = New System.Drawing.Size(150, 20)
        Me.Label372.Text = "DOB 2"
        Me.txtDOB2.Location = New System.Drawing.Point(160, 520)
        Me.txtDOB2.Name = "txtDOB2"
        Me.txtDOB2.Size = New System.Drawing.Size(150, 20)
        Me.Label375.Location = New System.Drawing.Point(316, 520)
        Me.Label375.Name = "Label375"
        Me.Label375.Size = New System.Drawing.Size(150, 20)
        Me.Label375.Text = "Debtor SSN 2"
        Me.txtDebtorSSN2.Location = New System.Drawing.Point(472, 520)
        Me.txtDebtorSSN2.Name = "txtDebtorSSN2"
        Me.txtDebtorSSN2.Size = New System.Drawing.Size(150, 20)
        Me.Label370.Location = New System.Drawing.Point(628, 520)
        Me.Label370.Name = "Label370"
        Me.Label370.Size = New System.Drawing.Size(150, 20)
        Me.Label368.Location = New System.Drawing.Point(784, 520)
        Me.Label368.Name = "Label368"
        Me.Label368.Size = New System.Drawing.Size(150, 20)
        Me.Label365.Location = New System.Drawing.Point(4, 545)
        Me.Label365.Name = "Label365"
        Me.Label365.Size = New System.Drawing.Size(150, 20)
        Me.Label365.Text = "Start Date"
        Me.txtStartDate.Location = New System.Drawing.Point(160, 545)
        Me.txtStartDate.Name = "txtStartDate"
        Me.txtStartDate.Size = New System.Drawing.Size(150, 20)
        Me.Label387.Location = New System.Drawing.Point(316, 545)
        Me.Label387.Name = "Label387"
        Me.Label387.Size = New System.Drawing.Size(150, 20)
        Me.Label387.Text = "Garnishee Name"
        Me.txtGarnisheeName.Location = New System.Drawing.Point(472, 545)
        Me.txtGarnisheeName.Name = "txtGarnisheeName"
        Me.txtGarnisheeName.Size = New System.Drawing.Size(150, 20)
        Me.Label388.Location = New System.Drawing.Point(628, 545)
        Me.Label388.Name = "Label388"
        Me.Label388.Size = New System.Drawing.Size(185, 20)
        Me.Label388.Text = "Garnishment Description"
        Me.txtGarnishmentDescription.Location = New System.Drawing.Point(819, 545)
        Me.txtGarnishmentDescription.Name = "txtGarnishmentDescription"
        Me.txtGarnishmentDescription.Size = New System.Drawing.Size(150, 20)
        Me.txtGarnisheeContact.Location = New System.Drawing.Point(4, 570)
        Me.txtGarnisheeContact.Name = "txtGarnisheeContact"
        Me.txtGarnisheeContact.Size = New System.Drawing.Size(150, 20)
        Me.Label385.Location = New System.Drawing.Point(160, 570)
        Me.Label385.Name = "Label385"
        Me.Label385.Size = New System.Drawing.Size(150, 20)
        Me.Label391.Location = New System.Drawing.Point(316, 570)
        Me.Label391.Name = "Label391"
        Me.Label391.Size = New System.Drawing.Size(157, 20)
        Me.Label391.Text = "Garnishee Address 2"
        Me.txtGarnisheeAddress2.Location = New System.Drawing.Point(479, 570)
        Me.txtGarnisheeAddress2.Name = "txtGarnisheeAddress2"
        Me.txtGarnisheeAddress2.Size = New System.Drawing.Size(150, 20)
        Me.Label390.Location = New System.Drawing.Point(635, 570)
        Me.Label390.Name = "Label390"
        Me.Label390.Size = New System.Drawing.Size(157, 20)
        Me.Label390.Text = "Garnishee Address 1"
        Me.txtGarnisheeAddress1.Location = New System.Drawing.Point(798, 570)
        Me.txtGarnisheeAddress1.Name = "txtGarnisheeAddress1"
        Me.txtGarnisheeAddress1.Size = New System.Drawing.Size(150, 20)
        Me.Label392.Location = New System.Drawing.Point(4, 595)
        Me.Label392.Name = "Label392"
        Me.Label392.Size = New System.Drawing.Size(150, 20)
        Me.Label392.Text = "Garnishee Phone"
        Me.txtGarnisheePhone.Location = New System.Drawing.Point(160, 595)
        Me.txtGarnisheePhone.Name = "txtGarnisheePhone"
        Me.txtGarnisheePhone.Size = New System.Drawing.Size(150, 20)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(474, 46)
        Me.GroupBox1.Text = "Garnishment Type"
        Me.GroupBox1.Controls.Add(Me.rdoOther)
        Me.GroupBox1.Controls.Add(Me.rdoWage)
        Me.GroupBox1.Controls.Add(Me.rdoBank)
        Me.rdoOther.Location = New System.Drawing.Point(4, 4)
        Me.rdoOther.Name = "rdoOther"
        Me.rdoOther.Size = New System.Drawing.Size(150, 20)
        Me.rdoOther.Text = "Other"
        Me.rdoWage.Location = New System.Drawing.Point(160, 4)
        Me.rdoWage.Name = "rdoWage"
        Me.rdoWage.Size = New System.Drawing.Size(150, 20)
        Me.rdoWage.Text = "Wage"
        Me.rdoBank.Location = New System.Drawing.Point(316, 4)
        Me.rdoBank.Name = "rdoBank"
        Me.rdoBank.Size = New System.Drawing.Size(150, 20)
        Me.rdoBank.Text = "Bank"
        Me.Label393.Location = New System.Drawing.Point(316, 595)
        Me.Label393.Name = "Label393"
        Me.Label393.Size = New System.Drawing.Size(150, 20)
        Me.Label393.Text = "Garnishment County"
        Me.txtGarnishmentCounty.Location = New System.Drawing.Point(472, 595)
        Me.txtGarnishmentCounty.Name = "txtGarnishmentCounty"
        Me.txtGarnishmentCounty.Size = New System.Drawing.Size(150, 20)
        Me.chkGarnishmentMarked.Location = New System.Drawing.Point(628, 595)
        Me.chkGarnishmentMarked.Name = "chkGarnishmentMarked"
        Me.chkGarnishmentMarked.Size = New System.Drawing.Size(150, 20)
        Me.chkGarnishmentMarked.Text = "Garnishment Marked"
        Me.txtEndDate.Location = New System.Drawing.Point(784, 595)
        Me.txtEndDate.Name = "txtEndDate"
        Me.txtEndDate.Size = New System.Drawing.Size(150, 20)
        Me.Label394.Location = New System.Drawing.Point(4, 620)
        Me.Label394.Name = "Label394"
        Me.Label394.Size = New System.Drawing.Size(150, 20)
        Me.Label394.Text = "Garnishment Note"
        Me.txtGarnishmentNote.Location = New System.Drawing.Point(160, 620)
        Me.txtGarnishmentNote.Name = "txtGarnishmentNote"
        Me.txtGarnishmentNote.Size = New System.Drawing.Size(150, 20)
        Me.chkPossExecution1.Location = New System.Drawing.Point(784, 784)
        Me.chkPossExecution1.Name = "chkPossExecution1"
        Me.chkPossExecution1.Size = New System.Drawing.Size(150, 20)
        Me.chkPossExecution1.Text = "Poss Execution 1"
        Me.chkPossExecution2.Location = New System.Drawing.Point(160, 859)
        Me.chkPossExecution2.Name = "chkPossExecution2"
        Me.chkPossExecution2.Size = New System.Drawing.Size(150, 20)
        Me.chkPossExecution2.Text = "Poss Execution 2"
        Me.Label440.Location = New System.Drawing.Point(160, 364)
        Me.Label440.Name = "Label440"
        Me.Label440.Size = New System.Drawing.Size(150, 20)
        Me.Label441.Location = New System.Drawing.Point(316, 364)
        Me.Label441.Name = "Label441"
        Me.Label441.Size = New System.Drawing.Size(150, 20)
        Me.Label442.Location = New System.Drawing.Point(472, 364)
        Me.Label442.Name = "Label442"
        Me.Label442.Size = New System.Drawing.Size(150, 20)
        Me.Label443.Location = New System.Drawing.Point(628, 364)
        Me.Label443.Name = "Label443"
        Me.Label443.Size = New System.Drawing.Size(150, 20)
        Me.Label444.Location = New System.Drawing.Point(784, 364)
        Me.Label444.Name = "Label444"
        Me.Label444.Size = New System.Drawing.Size(150, 20)
        Me.Label445.Location = New System.Drawing.Point(4, 389)
        Me.Label445.Name = "Label445"
        Me.Label445.Size = New System.Drawing.Size(150, 20)
        Me.Label446.Location = New System.Drawing.Point(160, 389)
        Me.Label446.Name = "Label446"
        Me.Label446.Size = New System.Drawing.Size(150, 20)
        Me.Label447.Location = New System.Drawing.Point(316, 389)
        Me.Label447.Name = "Label447"
        Me.Label447.Size = New System.Drawing.Size(150, 20)
        Me.Label448.Location = New System.Drawing.Point(472, 389)
        Me.Label448.Name = "Label448"
        Me.Label448.Size = New System.Drawing.Size(150, 20)
        Me.Label449.Location = New System.Drawing.Point(628, 389)
        Me.Label449.Name = "Label449"
        Me.Label449.Size = New System.Drawing.Size(150, 20)
        Me.Label450.Location = New System.Drawing.Point(784, 389)
        Me.Label450.Name = "Label450"
        Me.Label450.Size = New System.Drawing.Size(150, 20)
        Me.Label451.Location = New System.Drawing.Point(4, 414)
        Me.Label451.Name = "Label451"
        Me.Label451.Size = New System.Drawing.Size(150, 20)
        Me.Label452.Location = New System.Drawing.Point(160, 414)
        Me.Label452.Name = "Label452"
        Me.Label452.Size = New System.Drawing.Size(150, 20)
        Me.Label453.Location = New System.Drawing.Point(316, 414)
        Me.Label453.Name = "Label453"
        Me.Label453.Size = New System.Drawing.Size(150, 20)
        Me.Label454.Location = New System.Drawing.Point(472, 414)
        Me.Label454.Name = "Label454"
        Me.Label454.Size = New System.Drawing.Size(150, 20)
        Me.Label455.Location = New System.Drawing.Point(628, 414)
        Me.Label455.Name = "Label455"
        Me.Label455.Size = New System.Drawing.Size(150, 20)
        Me.Label456.Location = New System.Drawing.Point(784, 414)
        Me.Label456.Name = "Label456"
        Me.Label456.Size = New System.Drawing.Size(150, 20)
        Me.Label457.Location = New System.Drawing.Point(4, 439)
        Me.Label457.Name = "Label457"
        Me.Label457.Size = New System.Drawing.Size(150, 20)
        Me.Label275.Location = New System.Drawing.Point(160, 439)
        Me.Label275.Name = "Label275"
        Me.Label275.Size = New System.Drawing.Size(150, 20)
        Me.Label437.Location = New System.Drawing.Point(316, 439)
        Me.Label437.Name = "Label437"
        Me.Label437.Size = New System.Drawing.Size(150, 20)
        Me.chkActivePayments.Location = New System.Drawing.Point(472, 439)
        Me.chkActivePayments.Name = "chkActivePayments"
        Me.chkActivePayments.Size = New System.Drawing.Size(150, 20)
        Me.chkActivePayments.Text = "Active Payments"
        Me.chkNeither1.Location = New System.Drawing.Point(4, 809)
        Me.chkNeither1.Name = "chkNeither1"
        Me.chkNeither1.Size = New System.Drawing.Size(150, 20)
        Me.chkNeither1.Text = "Neither 1"
        Me.chkNeither2.Location = New System.Drawing.Point(316, 859)
        Me.chkNeither2.Name = "chkNeither2"
        Me.chkNeither2.Size = New System.Drawing.Size(150, 20)
        Me.chkNeither2.Text = "Neither 2"
        Me.lblIDNumberS.Location = New System.Drawing.Point(628, 407)
        Me.lblIDNumberS.Name = "lblIDNumberS"
        Me.lblIDNumberS.Size = New System.Drawing.Size(150, 20)
        Me.lblIDNumberS.Text = "IDNumber S"
        Me.txtIDNumberSolicit.Location = New System.Drawing.Point(4, 432)
        Me.txtIDNumberSolicit.Name = "txtIDNumberSolicit"
        Me.txtIDNumberSolicit.Size = New System.Drawing.Size(150, 20)
        Me.Label210.Location = New System.Drawing.Point(160, 432)
        Me.Label210.Name = "Label210"
        Me.Label210.Size = New System.Drawing.Size(157, 20)
        Me.Label210.Text = "Case Number Letters"
        Me.txtCaseNumberLetters.Location = New System.Drawing.Point(323, 432)
        Me.txtCaseNumberLetters.Name = "txtCaseNumberLetters"
        Me.txtCaseNumberLetters.Size = New System.Drawing.Size(150, 20)
        Me.chkNeedLetter121.Location = New System.Drawing.Point(4, 617)
        Me.chkNeedLetter121.Name = "chkNeedLetter121"
        Me.chkNeedLetter121.Size = New System.Drawing.Size(150, 20)
        Me.chkNeedLetter121.Text = "Need Letter 121"
        Me.chkNeedLetter011.Location = New System.Drawing.Point(160, 617)
        Me.chkNeedLetter011.Name = "chkNeedLetter011"
        Me.chkNeedLetter011.Size = New System.Drawing.Size(150, 20)
        Me.chkNeedLetter011.Text = "Need Letter 011"
        Me.chkNeedLetter122.Location = New System.Drawing.Point(316, 417)
        Me.chkNeedLetter122.Name = "chkNeedLetter122"
        Me.chkNeedLetter122.Size = New System.Drawing.Size(150, 20)
        Me.chkNeedLetter122.Text = "Need Letter 122"
        Me.chkNeedLetter012.Location = New System.Drawing.Point(472, 417)
        Me.chkNeedLetter012.Name = "chkNeedLetter012"
        Me.chkNeedLetter012.Size = New System.Drawing.Size(150, 20)
        Me.chkNeedLetter012.Text = "Need Letter 012"
        Me.lblLetterInfo.Location = New System.Drawing.Point(479, 432)
        Me.lblLetterInfo.Name = "lblLetterInfo"
        Me.lblLetterInfo.Size = New System.Drawing.Size(150, 20)
        Me.lblLetterInfo.Text = "Letter Info"
        Me.cmdAddNewCreditor1.Location = New System.Drawing.Point(784, 160)
        Me.cmdAddNewCreditor1.Name = "cmdAddNewCreditor1"
        Me.cmdAddNewCreditor1.Size = New System.Drawing.Size(150, 23)
        Me.cmdAddNewCreditor1.Text = "Add New Creditor 1"
        Me.txtCaseNumber.Location = New System.Drawing.Point(628, 439)
        Me.txtCaseNumber.Name = "txtCaseNumber"
        Me.txtCaseNumber.Size = New System.Drawing.Size(150, 20)
        Me.Label50.Location = New System.Drawing.Point(784, 439)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(150, 20)
        Me.Label248.Location = New System.Drawing.Point(4, 464)
        Me.Label248.Name = "Label248"
        Me.Label248.Size = New System.Drawing.Size(150, 20)
        Me.Label56.Location = New System.Drawing.Point(160, 464)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(150, 20)
        Me.Label439.Location = New System.Drawing.Point(316, 464)
        Me.Label439.Name = "Label439"
        Me.Label439.Size = New System.Drawing.Size(150, 20)
        Me.Label436.Location = New System.Drawing.Point(472, 464)
        Me.Label436.Name = "Label436"
        Me.Label436.Size = New System.Drawing.Size(150, 20)
        Me.Label458.Location = New System.Drawing.Point(628, 464)
        Me.Label458.Name = "Label458"
        Me.Label458.Size = New System.Drawing.Size(150, 20)
        Me.Label460.Location = New System.Drawing.Point(4, 489)
        Me.Label460.Name = "Label460"
        Me.Label460.Size = New System.Drawing.Size(150, 20)
        Me.Label460.Text = "Attorney Phone"
        Me.txtAttorneyPhone.Location = New System.Drawing.Point(160, 489)
        Me.txtAttorneyPhone.Name = "txtAttorneyPhone"
        Me.txtAttorneyPhone.Size = New System.Drawing.Size(150, 20)
        Me.txtPaidBy5.Location = New System.Drawing.Point(316, 314)
        Me.txtPaidBy5.Name = "txtPaidBy5"
        Me.txtPaidBy5.Size = New System.Drawing.Size(150, 20)
        Me.txtPaidBy1.Location = New System.Drawing.Point(472, 314)
        Me.txtPaidBy1.Name = "txtPaidBy1"
        Me.txtPaidBy1.Size = New System.Drawing.Size(150, 20)
        Me.txtPaidBy2.Location = New System.Drawing.Point(628, 314)
        Me.txtPaidBy2.Name = "txtPaidBy2"
        Me.txtPaidBy2.Size = New System.Drawing.Size(150, 20)
        Me.txtPaidBy3.Location = New System.Drawing.Point(4, 340)
        Me.txtPaidBy3.Name = "txtPaidBy3"
        Me.txtPaidBy3.Size = New System.Drawing.Size(150, 20)
        Me.txtPaidBy4.Location = New System.Drawing.Point(160, 340)
        Me.txtPaidBy4.Name = "txtPaidBy4"
        Me.txtPaidBy4.Size = New System.Drawing.Size(150, 20)
        Me.cboPaidID.Location = New System.Drawing.Point(316, 340)
        Me.cboPaidID.Name = "cboPaidID"
        Me.cboPaidID.Size = New System.Drawing.Size(150, 21)
        Me.txtReviewInterest.Location = New System.Drawing.Point(320, 154)
        Me.txtReviewInterest.Name = "txtReviewInterest"
        Me.txtReviewInterest.Size = New System.Drawing.Size(150, 20)
        Me.Label463.Location = New System.Drawing.Point(316, 489)
        Me.Label463.Name = "Label463"
        Me.Label463.Size = New System.Drawing.Size(150, 20)
        Me.lblOwedCourtCosts1.Location = New System.Drawing.Point(472, 489)
        Me.lblOwedCourtCosts1.Name = "lblOwedCourtCosts1"
        Me.lblOwedCourtCosts1.Size = New System.Drawing.Size(150, 20)
        Me.lblOwedCourtCosts1.Text = "Owed Court Costs 1"
        Me.Label461.Location = New System.Drawing.Point(628, 489)
        Me.Label461.Name = "Label461"
        Me.Label461.Size = New System.Drawing.Size(150, 20)
        Me.lblOwedCreditorFees1.Location = New System.Drawing.Point(784, 489)
        Me.lblOwedCreditorFees1.Name = "lblOwedCreditorFees1"
        Me.lblOwedCreditorFees1.Size = New System.Drawing.Size(164, 20)
        Me.lblOwedCreditorFees1.Text = "Owed Creditor Fees 1"
        Me.txtScore21.Location = New System.Drawing.Point(160, 809)
        Me.txtScore21.Name = "txtScore21"
        Me.txtScore21.Size = New System.Drawing.Size(150, 20)
        Me.txtScore11.Location = New System.Drawing.Point(316, 809)
        Me.txtScore11.Name = "txtScore11"
        Me.txtScore11.Size = New System.Drawing.Size(150, 20)
        Me.txtScore22.Location = New System.Drawing.Point(472, 859)
        Me.txtScore22.Name = "txtScore22"
        Me.txtScore22.Size = New System.Drawing.Size(150, 20)
        Me.txtScore12.Location = New System.Drawing.Point(628, 859)
        Me.txtScore12.Name = "txtScore12"
        Me.txtScore12.Size = New System.Drawing.Size(150, 20)
        Me.Label464.Location = New System.Drawing.Point(4, 514)
        Me.Label464.Name = "Label464"
        Me.Label464.Size = New System.Drawing.Size(150, 20)
        Me.Label462.Location = New System.Drawing.Point(160, 514)
        Me.Label462.Name = "Label462"
        Me.Label462.Size = New System.Drawing.Size(150, 20)
        Me.lblAdjustedTotalExpenses.Location = New System.Drawing.Point(316, 514)
        Me.lblAdjustedTotalExpenses.Name = "lblAdjustedTotalExpenses"
        Me.lblAdjustedTotalExpenses.Size = New System.Drawing.Size(185, 20)
        Me.lblAdjustedTotalExpenses.Text = "Adjusted Total Expenses"
        Me.chkCollectionFee.Location = New System.Drawing.Point(507, 514)
        Me.chkCollectionFee.Name = "chkCollectionFee"
        Me.chkCollectionFee.Size = New System.Drawing.Size(150, 20)
        Me.chkCollectionFee.Text = "Collection Fee"
        Me.Label465.Location = New System.Drawing.Point(663, 514)
        Me.Label465.Name = "Label465"
        Me.Label465.Size = New System.Drawing.Size(150, 20)
        Me.lblAdjustedOwed.Location = New System.Drawing.Point(819, 514)
        Me.lblAdjustedOwed.Name = "lblAdjustedOwed"
        Me.lblAdjustedOwed.Size = New System.Drawing.Size(150, 20)
        Me.lblAdjustedOwed.Text = "Adjusted Owed"
        Me.Label466.Location = New System.Drawing.Point(4, 539)
        Me.Label466.Name = "Label466"
        Me.Label466.Size = New System.Drawing.Size(150, 20)
        Me.Label467.Location = New System.Drawing.Point(160, 539)
        Me.Label467.Name = "Label467"
        Me.Label467.Size = New System.Drawing.Size(150, 20)
        Me.Label468.Location = New System.Drawing.Point(316, 539)
        Me.Label468.Name = "Label468"
        Me.Label468.Size = New System.Drawing.Size(150, 20)
        Me.Label469.Location = New System.Drawing.Point(472, 539)
        Me.Label469.Name = "Label469"
        Me.Label469.Size = New System.Drawing.Size(150, 20)
        Me.Label470.Location = New System.Drawing.Point(628, 539)
        Me.Label470.Name = "Label470"
        Me.Label470.Size = New System.Drawing.Size(150, 20)
        Me.Label471.Location = New System.Drawing.Point(784, 539)
        Me.Label471.Name = "Label471"
        Me.Label471.Size = New System.Drawing.Size(150, 20)
        Me.Label472.Location = New System.Drawing.Point(4, 564)
        Me.Label472.Name = "Label472"
        Me.Label472.Size = New System.Drawing.Size(150, 20)
        Me.Label473.Location = New System.Drawing.Point(160, 564)
        Me.Label473.Name = "Label473"
        Me.Label473.Size = New System.Drawing.Size(150, 20)
        Me.TabControl5.Location = New System.Drawing.Point(4, 4)
        Me.TabControl5.Name = "TabControl5"
        Me.TabControl5.Size = New System.Drawing.Size(958, 400)
        Me.TabControl5.Text = "Control 5"
        Me.TabControl5.Controls.Add(Me.TabPage2)
        Me.TabControl5.Controls.Add(Me.TabPage3)
        Me.TabControl5.Controls.Add(Me.TabPage4)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Text = "Page 1"
        Me.TabPage2.AutoScroll = True
        Me.TabPage2.Controls.Add(Me.Label474)
        Me.TabPage2.Controls.Add(Me.Label475)
        Me.TabPage2.Controls.Add(Me.Label476)
        Me.TabPage2.Controls.Add(Me.Label477)
        Me.TabPage2.Controls.Add(Me.Label478)
        Me.TabPage2.Controls.Add(Me.Label479)
        Me.TabPage2.Controls.Add(Me.Label480)
        Me.TabPage2.Controls.Add(Me.Label481)
        Me.TabPage2.Controls.Add(Me.Label482)
        Me.TabPage2.Controls.Add(Me.Label483)
        Me.TabPage2.Controls.Add(Me.Label484)
        Me.TabPage2.Controls.Add(Me.Label485)
        Me.Label474.Location = New System.Drawing.Point(4, 4)
        Me.Label474.Name = "Label474"
        Me.Label474.Size = New System.Drawing.Size(150, 20)
        Me.Label475.Location = New System.Drawing.Point(160, 4)
        Me.Label475.Name = "Label475"
        Me.Label475.Size = New System.Drawing.Size(150, 20)
        Me.Label476.Location = New System.Drawing.Point(316, 4)
        Me.Label476.Name = "Label476"
        Me.Label476.Size = New System.Drawing.Size(150, 20)
        Me.Label477.Location = New System.Drawing.Point(472, 4)
        Me.Label477.Name = "Label477"
        Me.Label477.Size = New System.Drawing.Size(150, 20)
        Me.Label478.Location = New System.Drawing.Point(628, 4)
        Me.Label478.Name = "Label478"
        Me.Label478.Size = New System.Drawing.Size(150, 20)
        Me.Label479.Location = New System.Drawing.Point(4, 29)
        Me.Label479.Name = "Label479"
        Me.Label479.Size = New System.Drawing.Size(150, 20)
        Me.Label480.Location = New System.Drawing.Point(160, 29)
        Me.Label480.Name = "Label480"
        Me.Label480.Size = New System.Drawing.Size(150, 20)
        Me.Label481.Location = New System.Drawing.Point(316, 29)
        Me.Label481.Name = "Label481"
        Me.Label481.Size = New System.Drawing.Size(150, 20)
        Me.Label482.Location = New System.Drawing.Point(472, 29)
        Me.Label482.Name = "Label482"
        Me.Label482.Size = New System.Drawing.Size(150, 20)
        Me.Label483.Location = New System.Drawing.Point(628, 29)
        Me.Label483.Name = "Label483"
        Me.Label483.Size = New System.Drawing.Size(150, 20)
        Me.Label484.Location = New System.Drawing.Point(4, 54)
        Me.Label484.Name = "Label484"
        Me.Label484.Size = New System.Drawing.Size(150, 20)
        Me.Label485.Location = New System.Drawing.Point(160, 54)
        Me.Label485.Name = "Label485"
        Me.Label485.Size = New System.Drawing.Size(150, 20)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Text = "Page 2"
        Me.TabPage3.AutoScroll = True
        Me.TabPage3.Controls.Add(Me.Label486)
        Me.TabPage3.Controls.Add(Me.Label487)
        Me.TabPage3.Controls.Add(Me.Label488)
        Me.TabPage3.Controls.Add(Me.MonthCalendar5)
        Me.TabPage3.Controls.Add(Me.Label489)
        Me.TabPage3.Controls.Add(Me.Label490)
        Me.TabPage3.Controls.Add(Me.Label491)
        Me.TabPage3.Controls.Add(Me.Label492)
        Me.TabPage3.Controls.Add(Me.Label493)
        Me.TabPage3.Controls.Add(Me.Label494)
        Me.TabPage3.Controls.Add(Me.Label495)
        Me.TabPage3.Controls.Add(Me.Label496)
        Me.TabPage3.Controls.Add(Me.Label497)
        Me.TabPage3.Controls.Add(Me.Label498)
        Me.TabPage3.Controls.Add(Me.Label499)
        Me.TabPage3.Controls.Add(Me.Label500)
        Me.TabPage3.Controls.Add(Me.Label501)
        Me.TabPage3.Controls.Add(Me.Label502)
        Me.TabPage3.Controls.Add(Me.Label503)
        Me.TabPage3.Controls.Add(Me.Label504)
        Me.TabPage3.Controls.Add(Me.Label505)
        Me.TabPage3.Controls.Add(Me.Label506)
        Me.TabPage3.Controls.Add(Me.Label507)
        Me.TabPage3.Controls.Add(Me.Label508)
        Me.Label486.Location = New System.Drawing.Point(4, 4)
        Me.Label486.Name = "Label486"
        Me.Label486.Size = New System.Drawing.Size(150, 20)
        Me.Label487.Location = New System.Drawing.Point(160, 4)
        Me.Label487.Name = "Label487"
        Me.Label487.Size = New System.Drawing.Size(150, 20)
        Me.Label488.Location = New System.Drawing.Point(316, 4)
        Me.Label488.Name = "Label488"
        Me.Label488.Size = New System.Drawing.Size(150, 20)
        Me.MonthCalendar5.Location = New System.Drawing.Point(472, 4)
        Me.MonthCalendar5.Name = "MonthCalendar5"
        Me.Label489.Location = New System.Drawing.Point(708, 4)
        Me.Label489.Name = "Label489"
        Me.Label489.Size = New System.Drawing.Size(150, 20)
        Me.Label490.Location = New System.Drawing.Point(4, 174)
        Me.Label490.Name = "Label490"
        Me.Label490.Size = New System.Drawing.Size(150, 20)
        Me.Label491.Location = New System.Drawing.Point(160, 174)
        Me.Label491.Name = "Label491"
        Me.Label491.Size = New System.Drawing.Size(150, 20)
        Me.Label492.Location = New System.Drawing.Point(316, 174)
        Me.Label492.Name = "Label492"
        Me.Label492.Size = New System.Drawing.Size(150, 20)
        Me.Label493.Location = New System.Drawing.Point(472, 174)
        Me.Label493.Name = "Label493"
        Me.Label493.Size = New System.Drawing.Size(150, 20)
        Me.Label494.Location = New System.Drawing.Point(628, 174)
        Me.Label494.Name = "Label494"
        Me.Label494.Size = New System.Drawing.Size(150, 20)
        Me.Label495.Location = New System.Drawing.Point(4, 199)
        Me.Label495.Name = "Label495"
        Me.Label495.Size = New System.Drawing.Size(150, 20)
        Me.Label496.Location = New System.Drawing.Point(160, 199)
        Me.Label496.Name = "Label496"
        Me.Label496.Size = New System.Drawing.Size(150, 20)
        Me.Label497.Location = New System.Drawing.Point(316, 199)
        Me.Label497.Name = "Label497"
        Me.Label497.Size = New System.Drawing.Size(150, 20)
        Me.Label498.Location = New System.Drawing.Point(472, 199)
        Me.Label498.Name = "Label498"
        Me.Label498.Size = New System.Drawing.Size(150, 20)
        Me.Label499.Location = New System.Drawing.Point(628, 199)
        Me.Label499.Name = "Label499"
        Me.Label499.Size = New System.Drawing.Size(150, 20)
        Me.Label500.Location = New System.Drawing.Point(4, 224)
        Me.Label500.Name = "Label500"
        Me.Label500.Size = New System.Drawing.Size(150, 20)
        Me.Label501.Location = New System.Drawing.Point(160, 224)
        Me.Label501.Name = "Label501"
        Me.Label501.Size = New System.Drawing.Size(150, 20)
        Me.Label502.Location = New System.Drawing.Point(316, 224)
        Me.Label502.Name = "Label502"
        Me.Label502.Size = New System.Drawing.Size(150, 20)
        Me.Label503.Location = New System.Drawing.Point(472, 224)
        Me.Label503.Name = "Label503"
        Me.Label503.Size = New System.Drawing.Size(150, 20)
        Me.Label504.Location = New System.Drawing.Point(628, 224)
        Me.Label504.Name = "Label504"
        Me.Label504.Size = New System.Drawing.Size(150, 20)
        Me.Label505.Location = New System.Drawing.Point(4, 249)
        Me.Label505.Name = "Label505"
        Me.Label505.Size = New System.Drawing.Size(150, 20)
        Me.Label506.Location = New System.Drawing.Point(160, 249)
        Me.Label506.Name = "Label506"
        Me.Label506.Size = New System.Drawing.Size(150, 20)
        Me.Label507.Location = New System.Drawing.Point(316, 249)
        Me.Label507.Name = "Label507"
        Me.Label507.Size = New System.Drawing.Size(150, 20)
        Me.Label508.Location = New System.Drawing.Point(472, 249)
        Me.Label508.Name = "Label508"
        Me.Label508.Size = New System.Drawing.Size(150, 20)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Text = "Page 3"
        Me.TabPage4.AutoScroll = True
        Me.TabPage4.Controls.Add(Me.Label509)
        Me.TabPage4.Controls.Add(Me.Label510)
        Me.TabPage4.Controls.Add(Me.Label511)
        Me.TabPage4.Controls.Add(Me.Label512)
        Me.TabPage4.Controls.Add(Me.Label513)
        Me.TabPage4.Controls.Add(Me.Label514)
        Me.TabPage4.Controls.Add(Me.Label515)
        Me.TabPage4.Controls.Add(Me.Label516)
        Me.TabPage4.Controls.Add(Me.Label517)
        Me.TabPage4.Controls.Add(Me.Label518)
        Me.TabPage4.Controls.Add(Me.Label519)
        Me.TabPage4.Controls.Add(Me.Label520)
        Me.TabPage4.Controls.Add(Me.Label521)
        Me.TabPage4.Controls.Add(Me.Label522)
        Me.TabPage4.Controls.Add(Me.Label523)
        Me.TabPage4.Controls.Add(Me.Label524)
        Me.TabPage4.Controls.Add(Me.Label525)
        Me.TabPage4.Controls.Add(Me.Label526)
        Me.TabPage4.Controls.Add(Me.Label527)
        Me.TabPage4.Controls.Add(Me.Label528)
        Me.TabPage4.Controls.Add(Me.Label529)
        Me.TabPage4.Controls.Add(Me.Label530)
        Me.TabPage4.Controls.Add(Me.Label531)
        Me.TabPage4.Controls.Add(Me.Label532)
        Me.TabPage4.Controls.Add(Me.Label533)
        Me.TabPage4.Controls.Add(Me.Label534)
        Me.TabPage4.Controls.Add(Me.Label535)
        Me.TabPage4.Controls.Add(Me.Label536)
        Me.TabPage4.Controls.Add(Me.Label537)
        Me.TabPage4.Controls.Add(Me.Label538)
        Me.TabPage4.Controls.Add(Me.Label539)
        Me.TabPage4.Controls.Add(Me.Label540)
        Me.TabPage4.Controls.Add(Me.Label541)
        Me.TabPage4.Controls.Add(Me.Label542)
        Me.TabPage4.Controls.Add(Me.Label543)
        Me.TabPage4.Controls.Add(Me.Label544)
        Me.TabPage4.Controls.Add(Me.Label545)
        Me.TabPage4.Controls.Add(Me.Label546)
        Me.TabPage4.Controls.Add(Me.Label547)
        Me.TabPage4.Controls.Add(Me.Label548)
        Me.TabPage4.Controls.Add(Me.Label549)
        Me.TabPage4.Controls.Add(Me.Label550)
        Me.Label509.Location = New System.Drawing.Point(4, 4)
        Me.Label509.Name = "Label509"
        Me.Label509.Size = New System.Drawing.Size(150, 20)
        Me.Label510.Location = New System.Drawing.Point(160, 4)
        Me.Label510.Name = "Label510"
        Me.Label510.Size = New System.Drawing.Size(150, 20)
        Me.Label511.Location = New System.Drawing.Point(316, 4)
        Me.Label511.Name = "Label511"
        Me.Label511.Size = New System.Drawing.Size(150, 20)
        Me.Label512.Location = New System.Drawing.Point(472, 4)
        Me.Label512.Name = "Label512"
        Me.Label512.Size = New System.Drawing.Size(150, 20)
        Me.Label513.Location = New System.Drawing.Point(628, 4)
        Me.Label513.Name = "Label513"
        Me.Label513.Size = New System.Drawing.Size(150, 20)
        Me.Label514.Location = New System.Drawing.Point(4, 29)
        Me.Label514.Name = "Label514"
        Me.Label514.Size = New System.Drawing.Size(150, 20)
        Me.Label515.Location = New System.Drawing.Point(160, 29)
        Me.Label515.Name = "Label515"
        Me.Label515.Size = New System.Drawing.Size(150, 20)
        Me.Label516.Location = New System.Drawing.Point(316, 29)
        Me.Label516.Name = "Label516"
        Me.Label516.Size = New System.Drawing.Size(150, 20)
        Me.Label517.Location = New System.Drawing.Point(472, 29)
        Me.Label517.Name = "Label517"
        Me.Label517.Size = New System.Drawing.Size(150, 20)
        Me.Label518.Location = New System.Drawing.Point(628, 29)
        Me.Label518.Name = "Label518"
        Me.Label518.Size = New System.Drawing.Size(150, 20)
        Me.Label519.Location = New System.Drawing.Point(4, 54)
        Me.Label519.Name = "Label519"
        Me.Label519.Size = New System.Drawing.Size(150, 20)
        Me.Label520.Location = New System.Drawing.Point(160, 54)
        Me.Label520.Name = "Label520"
        Me.Label520.Size = New System.Drawing.Size(150, 20)
        Me.Label521.Location = New System.Drawing.Point(316, 54)
        Me.Label521.Name = "Label521"
        Me.Label521.Size = New System.Drawing.Size(150, 20)
        Me.Label522.Location = New System.Drawing.Point(472, 54)
        Me.Label522.Name = "Label522"
        Me.Label522.Size = New System.Drawing.Size(150, 20)
        Me.Label523.Location = New System.Drawing.Point(628, 54)
        Me.Label523.Name = "Label523"
        Me.Label523.Size = New System.Drawing.Size(150, 20)
        Me.Label524.Location = New System.Drawing.Point(4, 79)
        Me.Label524.Name = "Label524"
        Me.Label524.Size = New System.Drawing.Size(150, 20)
        Me.Label525.Location = New System.Drawing.Point(160, 79)
        Me.Label525.Name = "Label525"
        Me.Label525.Size = New System.Drawing.Size(150, 20)
        Me.Label526.Location = New System.Drawing.Point(316, 79)
        Me.Label526.Name = "Label526"
        Me.Label526.Size = New System.Drawing.Size(150, 20)
        Me.Label527.Location = New System.Drawing.Point(472, 79)
        Me.Label527.Name = "Label527"
        Me.Label527.Size = New System.Drawing.Size(150, 20)
        Me.Label528.Location = New System.Drawing.Point(628, 79)
        Me.Label528.Name = "Label528"
        Me.Label528.Size = New System.Drawing.Size(150, 20)
        Me.Label529.Location = New System.Drawing.Point(4, 104)
        Me.Label529.Name = "Label529"
        Me.Label529.Size = New System.Drawing.Size(150, 20)
        Me.Label530.Location = New System.Drawing.Point(160, 104)
        Me.Label530.Name = "Label530"
        Me.Label530.Size = New System.Drawing.Size(150, 20)
        Me.Label531.Location = New System.Drawing.Point(316, 104)
        Me.Label531.Name = "Label531"
        Me.Label531.Size = New System.Drawing.Size(150, 20)
        Me.Label532.Location = New System.Drawing.Point(472, 104)
        Me.Label532.Name = "Label532"
        Me.Label532.Size = New System.Drawing.Size(150, 20)
        Me.Label533.Location = New System.Drawing.Point(628, 104)
        Me.Label533.Name = "Label533"
        Me.Label533.Size = New System.Drawing.Size(150, 20)
        Me.Label534.Location = New System.Drawing.Point(4, 129)
        Me.Label534.Name = "Label534"
        Me.Label534.Size = New System.Drawing.Size(150, 20)
        Me.Label535.Location = New System.Drawing.Point(160, 129)
        Me.Label535.Name = "Label535"
        Me.Label535.Size = New System.Drawing.Size(150, 20)
        Me.Label536.Location = New System.Drawing.Point(316, 129)
        Me.Label536.Name = "Label536"
        Me.Label536.Size = New System.Drawing.Size(150, 20)
        Me.Label537.Location = New System.Drawing.Point(472, 129)
        Me.Label537.Name = "Label537"
        Me.Label537.Size = New System.Drawing.Size(150, 20)
        Me.Label538.Location = New System.Drawing.Point(628, 129)
        Me.Label538.Name = "Label538"
        Me.Label538.Size = New System.Drawing.Size(150, 20)
        Me.Label539.Location = New System.Drawing.Point(4, 154)
        Me.Label539.Name = "Label539"
        Me.Label539.Size = New System.Drawing.Size(150, 20)
        Me.Label540.Location = New System.Drawing.Point(160, 154)
        Me.Label540.Name = "Label540"
        Me.Label540.Size = New System.Drawing.Size(150, 20)
        Me.Label541.Location = New System.Drawing.Point(316, 154)
        Me.Label541.Name = "Label541"
        Me.Label541.Size = New System.Drawing.Size(150, 20)
        Me.Label542.Location = New System.Drawing.Point(472, 154)
        Me.Label542.Name = "Label542"
        Me.Label542.Size = New System.Drawing.Size(150, 20)
        Me.Label543.Location = New System.Drawing.Point(628, 154)
        Me.Label543.Name = "Label543"
        Me.Label543.Size = New System.Drawing.Size(150, 20)
        Me.Label544.Location = New System.Drawing.Point(4, 179)
        Me.Label544.Name = "Label544"
        Me.Label544.Size = New System.Drawing.Size(150, 20)
        Me.Label545.Location = New System.Drawing.Point(160, 179)
        Me.Label545.Name = "Label545"
        Me.Label545.Size = New System.Drawing.Size(150, 20)
        Me.Label546.Location = New System.Drawing.Point(316, 179)
        Me.Label546.Name = "Label546"
        Me.Label546.Size = New System.Drawing.Size(150, 20)
        Me.Label547.Location = New System.Drawing.Point(472, 179)
        Me.Label547.Name = "Label547"
        Me.Label547.Size = New System.Drawing.Size(150, 20)
        Me.Label548.Location = New System.Drawing.Point(628, 179)
        Me.Label548.Name = "Label548"
        Me.Label548.Size = New System.Drawing.Size(150, 20)
        Me.Label549.Location = New System.Drawing.Point(4, 204)
        Me.Label549.Name = "Label549"
        Me.Label549.Size = New System.Drawing.Size(150, 20)
        Me.Label550.Location = New System.Drawing.Point(160, 204)
        Me.Label550.Name = "Label550"
        Me.Label550.Size = New System.Drawing.Size(150, 20)
        Me.txtClosedDate.Location = New System.Drawing.Point(316, 564)
        Me.txtClosedDate.Name = "txtClosedDate"
        Me.txtClosedDate.Size = New System.Drawing.Size(150, 20)
        Me.lbl551.Location = New System.Drawing.Point(472, 564)
        Me.lbl551.Name = "lbl551"
        Me.lbl551.Size = New System.Drawing.Size(150, 20)
        Me.lbl552.Location = New System.Drawing.Point(628, 564)
        Me.lbl552.Name = "lbl552"
        Me.lbl552.Size = New System.Drawing.Size(150, 20)
        Me.lbl552.Text = "SOLDate"
        Me.txtSOLDate.Location = New System.Drawing.Point(784, 564)
        Me.txtSOLDate.Name = "txtSOLDate"
        Me.txtSOLDate.Size = New System.Drawing.Size(150, 20)
        Me.Label555.Location = New System.Drawing.Point(4, 589)
        Me.Label555.Name = "Label555"
        Me.Label555.Size = New System.Drawing.Size(150, 20)
        Me.lblAge1.Location = New System.Drawing.Point(472, 809)
        Me.lblAge1.Name = "lblAge1"
        Me.lblAge1.Size = New System.Drawing.Size(150, 20)
        Me.lblAge1.Text = ""
        Me.Label556.Location = New System.Drawing.Point(160, 589)
        Me.Label556.Name = "Label556"
        Me.Label556.Size = New System.Drawing.Size(150, 20)
        Me.Label557.Location = New System.Drawing.Point(316, 589)
        Me.Label557.Name = "Label557"
        Me.Label557.Size = New System.Drawing.Size(150, 20)
        Me.lblAge2.Location = New System.Drawing.Point(784, 859)
        Me.lblAge2.Name = "lblAge2"
        Me.lblAge2.Size = New System.Drawing.Size(150, 20)
        Me.lblAge2.Text = ""
        Me.lblTotalJCFees.Location = New System.Drawing.Point(472, 589)
        Me.lblTotalJCFees.Name = "lblTotalJCFees"
        Me.lblTotalJCFees.Size = New System.Drawing.Size(150, 20)
        Me.lblTotalJCFees.Text = "Total JCFees"
        Me.lblTotalRecoveryFees.Location = New System.Drawing.Point(628, 589)
        Me.lblTotalRecoveryFees.Name = "lblTotalRecoveryFees"
        Me.lblTotalRecoveryFees.Size = New System.Drawing.Size(157, 20)
        Me.lblTotalRecoveryFees.Text = "Total Recovery Fees"
        Me.lblTotalRebates.Location = New System.Drawing.Point(791, 589)
        Me.lblTotalRebates.Name = "lblTotalRebates"
        Me.lblTotalRebates.Size = New System.Drawing.Size(150, 20)
        Me.lblTotalRebates.Text = "Total Rebates"
        Me.lblTotalPayments.Location = New System.Drawing.Point(4, 614)
        Me.lblTotalPayments.Name = "lblTotalPayments"
        Me.lblTotalPayments.Size = New System.Drawing.Size(150, 20)
        Me.lblTotalPayments.Text = ""
        Me.Label558.Location = New System.Drawing.Point(160, 614)
        Me.Label558.Name = "Label558"
        Me.Label558.Size = New System.Drawing.Size(150, 20)
        Me.lblTotalInterest.Location = New System.Drawing.Point(316, 614)
        Me.lblTotalInterest.Name = "lblTotalInterest"
        Me.lblTotalInterest.Size = New System.Drawing.Size(150, 20)
        Me.lblTotalInterest.Text = ""
        Me.lblTotalPrinInt.Location = New System.Drawing.Point(472, 614)
        Me.lblTotalPrinInt.Name = "lblTotalPrinInt"
        Me.lblTotalPrinInt.Size = New System.Drawing.Size(150, 20)
        Me.lblTotalPrinInt.Text = "Total Prin Int"
        Me.lblTotalCourtCosts.Location = New System.Drawing.Point(628, 614)
        Me.lblTotalCourtCosts.Name = "lblTotalCourtCosts"
        Me.lblTotalCourtCosts.Size = New System.Drawing.Size(150, 20)
        Me.lblTotalCourtCosts.Text = "Total Court Costs"
        Me.lblInterestSince5.Location = New System.Drawing.Point(784, 614)
        Me.lblInterestSince5.Name = "lblInterestSince5"
        Me.lblInterestSince5.Size = New System.Drawing.Size(150, 20)
        Me.lblInterestSince5.Text = "Interest Since 5"
        Me.txtReasonForClose.Location = New System.Drawing.Point(4, 639)
        Me.txtReasonForClose.Name = "txtReasonForClose"
        Me.txtReasonForClose.Size = New System.Drawing.Size(150, 20)
        Me.TabPrint.Name = "TabPrint"
        Me.TabPrint.Text = "Print"
        Me.TabPrint.AutoScroll = True
        Me.TabPrint.Controls.Add(Me.lstLetters)
        Me.TabPrint.Controls.Add(Me.lblLetterName)
        Me.TabPrint.Controls.Add(Me.Label565)
        Me.TabPrint.Controls.Add(Me.lblPathName)
        Me.TabPrint.Controls.Add(Me.Label562)
        Me.TabPrint.Controls.Add(Me.txtCopies)
        Me.TabPrint.Controls.Add(Me.Label563)
        Me.TabPrint.Controls.Add(Me.Label566)
        Me.TabPrint.Controls.Add(Me.txtDateOwed)
        Me.TabPrint.Controls.Add(Me.cmdMonthlyStatement1)
        Me.TabPrint.Controls.Add(Me.cmdStatementOfAccount1)
        Me.TabPrint.Controls.Add(Me.cmdPayAsYouGo1)
        Me.TabPrint.Controls.Add(Me.cmdJDStatementOfAccount)
        Me.TabPrint.Controls.Add(Me.GroupBox3)
        Me.TabPrint.Controls.Add(Me.lbl568)
        Me.TabPrint.Controls.Add(Me.cmdOpenLetter3)
        Me.TabPrint.Controls.Add(Me.cmdOpenLetter1)
        Me.TabPrint.Controls.Add(Me.Label629)
        Me.TabPrint.Controls.Add(Me.Label630)
        Me.TabPrint.Controls.Add(Me.Label633)
        Me.TabPrint.Controls.Add(Me.Label632)
        Me.TabPrint.Controls.Add(Me.Label631)
        Me.TabPrint.Controls.Add(Me.cboDef1Address)
        Me.TabPrint.Controls.Add(Me.cboDef3Address)
        Me.TabPrint.Controls.Add(Me.cboDef2Address)
        Me.TabPrint.Controls.Add(Me.cboPlain2Address)
        Me.TabPrint.Controls.Add(Me.cboPlain1Address)
        Me.TabPrint.Controls.Add(Me.cboPlain3Address)
        Me.TabPrint.Controls.Add(Me.cboPNameLine2)
        Me.TabPrint.Controls.Add(Me.cboPNameLine1)
        Me.TabPrint.Controls.Add(Me.cboDNameLine3)
        Me.TabPrint.Controls.Add(Me.cboDNameLine2)
        Me.TabPrint.Controls.Add(Me.cboDNameLine1)
        Me.TabPrint.Controls.Add(Me.cboPNameLine3)
        Me.TabPrint.Controls.Add(Me.chkMarkedPrint)
        Me.TabPrint.Controls.Add(Me.chkGarnishmentMarkedPrint)
        Me.TabPrint.Controls.Add(Me.Panelletters)
        Me.lstLetters.Location = New System.Drawing.Point(496, 4)
        Me.lstLetters.Name = "lstLetters"
        Me.lstLetters.Size = New System.Drawing.Size(310, 95)
        Me.lblLetterName.Location = New System.Drawing.Point(812, 4)
        Me.lblLetterName.Name = "lblLetterName"
        Me.lblLetterName.Size = New System.Drawing.Size(150, 20)
        Me.lblLetterName.Text = "Letter Name"
        Me.Label565.Location = New System.Drawing.Point(4, 104)
        Me.Label565.Name = "Label565"
        Me.Label565.Size = New System.Drawing.Size(150, 20)
        Me.lblPathName.Location = New System.Drawing.Point(160, 104)
        Me.lblPathName.Name = "lblPathName"
        Me.lblPathName.Size = New System.Drawing.Size(150, 20)
        Me.lblPathName.Text = ""
        Me.Label562.Location = New System.Drawing.Point(316, 104)
        Me.Label562.Name = "Label562"
        Me.Label562.Size = New System.Drawing.Size(150, 20)
        Me.Label562.Text = "Copies"
        Me.txtCopies.Location = New System.Drawing.Point(472, 104)
        Me.txtCopies.Name = "txtCopies"
        Me.txtCopies.Size = New System.Drawing.Size(150, 20)
        Me.Label563.Location = New System.Drawing.Point(628, 104)
        Me.Label563.Name = "Label563"
        Me.Label563.Size = New System.Drawing.Size(150, 20)
        Me.Label566.Location = New System.Drawing.Point(4, 129)
        Me.Label566.Name = "Label566"
        Me.Label566.Size = New System.Drawing.Size(150, 20)
        Me.Label566.Text = "Date Owed"
        Me.txtDateOwed.Location = New System.Drawing.Point(160, 129)
        Me.txtDateOwed.Name = "txtDateOwed"
        Me.txtDateOwed.Size = New System.Drawing.Size(150, 20)
        Me.cmdMonthlyStatement1.Location = New System.Drawing.Point(316, 129)
        Me.cmdMonthlyStatement1.Name = "cmdMonthlyStatement1"
        Me.cmdMonthlyStatement1.Size = New System.Drawing.Size(157, 23)
        Me.cmdMonthlyStatement1.Text = "Monthly Statement 1"
        Me.cmdStatementOfAccount1.Location = New System.Drawing.Point(479, 129)
        Me.cmdStatementOfAccount1.Name = "cmdStatementOfAccount1"
        Me.cmdStatementOfAccount1.Size = New System.Drawing.Size(178, 23)
        Me.cmdStatementOfAccount1.Text = "Statement Of Account 1"
        Me.GroupBox2.Location = New System.Drawing.Point(4, 409)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(637, 71)
        Me.GroupBox2.Text = "Statement Updates"
        Me.GroupBox2.Controls.Add(Me.rdoNoUpdates1)
        Me.GroupBox2.Controls.Add(Me.Label567)
        Me.GroupBox2.Controls.Add(Me.rdoAnnualUpdates1)
        Me.GroupBox2.Controls.Add(Me.rdoBiAnnualUpdates1)
        Me.GroupBox2.Controls.Add(Me.rdoQuarterlyUpdates1)
        Me.GroupBox2.Controls.Add(Me.rdoMonthlyUpdates1)
        Me.rdoNoUpdates1.Location = New System.Drawing.Point(4, 4)
        Me.rdoNoUpdates1.Name = "rdoNoUpdates1"
        Me.rdoNoUpdates1.Size = New System.Drawing.Size(150, 20)
        Me.rdoNoUpdates1.Text = "No Updates 1"
        Me.Label567.Location = New System.Drawing.Point(160, 4)
        Me.Label567.Name = "Label567"
        Me.Label567.Size = New System.Drawing.Size(150, 20)
        Me.rdoAnnualUpdates1.Location = New System.Drawing.Point(316, 4)
        Me.rdoAnnualUpdates1.Name = "rdoAnnualUpdates1"
        Me.rdoAnnualUpdates1.Size = New System.Drawing.Size(150, 20)
        Me.rdoAnnualUpdates1.Text = "Annual Updates 1"
        Me.rdoBiAnnualUpdates1.Location = New System.Drawing.Point(472, 4)
        Me.rdoBiAnnualUpdates1.Name = "rdoBiAnnualUpdates1"
        Me.rdoBiAnnualUpdates1.Size = New System.Drawing.Size(157, 20)
        Me.rdoBiAnnualUpdates1.Text = "Bi Annual Updates 1"
        Me.rdoQuarterlyUpdates1.Location = New System.Drawing.Point(4, 29)
        Me.rdoQuarterlyUpdates1.Name = "rdoQuarterlyUpdates1"
        Me.rdoQuarterlyUpdates1.Size = New System.Drawing.Size(157, 20)
        Me.rdoQuarterlyUpdates1.Text = "Quarterly Updates 1"
        Me.rdoMonthlyUpdates1.Location = New System.Drawing.Point(167, 29)
        Me.rdoMonthlyUpdates1.Name = "rdoMonthlyUpdates1"
        Me.rdoMonthlyUpdates1.Size = New System.Drawing.Size(150, 20)
        Me.rdoMonthlyUpdates1.Text = "Monthly Updates 1"
        Me.cmdPayAsYouGo1.Location = New System.Drawing.Point(663, 129)
        Me.cmdPayAsYouGo1.Name = "cmdPayAsYouGo1"
        Me.cmdPayAsYouGo1.Size = New System.Drawing.Size(150, 23)
        Me.cmdPayAsYouGo1.Text = "Pay As You Go 1"
        Me.cmdJDStatementOfAccount.Location = New System.Drawing.Point(4, 157)
        Me.cmdJDStatementOfAccount.Name = "cmdJDStatementOfAccount"
        Me.cmdJDStatementOfAccount.Size = New System.Drawing.Size(178, 23)
        Me.cmdJDStatementOfAccount.Text = "JDStatement Of Account"
        Me.GroupBox3.Location = New System.Drawing.Point(4, 4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(318, 46)
        Me.GroupBox3.Text = "Debtor"
        Me.GroupBox3.Controls.Add(Me.rdoDebtor2)
        Me.GroupBox3.Controls.Add(Me.rdoDebtor1)
        Me.rdoDebtor2.Location = New System.Drawing.Point(4, 4)
        Me.rdoDebtor2.Name = "rdoDebtor2"
        Me.rdoDebtor2.Size = New System.Drawing.Size(150, 20)
        Me.rdoDebtor2.Text = "Debtor 2"
        Me.rdoDebtor1.Location = New System.Drawing.Point(160, 4)
        Me.rdoDebtor1.Name = "rdoDebtor1"
        Me.rdoDebtor1.Size = New System.Drawing.Size(150, 20)
        Me.rdoDebtor1.Text = "Debtor 1"
        Me.lbl568.Location = New System.Drawing.Point(188, 157)
        Me.lbl568.Name = "lbl568"
        Me.lbl568.Size = New System.Drawing.Size(150, 20)
        Me.txtLastWorked.Location = New System.Drawing.Point(160, 124)
        Me.txtLastWorked.Name = "txtLastWorked"
        Me.txtLastWorked.Size = New System.Drawing.Size(150, 20)
        Me.TabNotes1.Name = "TabNotes1"
        Me.TabNotes1.Text = "Notes 1"
        Me.TabNotes1.AutoScroll = True
        Me.TabNotes1.Controls.Add(Me.txtDebtorRemarks1)
        Me.TabRemarks2.Name = "TabRemarks2"
        Me.TabRemarks2.Text = "Remarks 2"
        Me.TabRemarks2.AutoScroll = True
        Me.TabRemarks2.Controls.Add(Me.txtDebtorRemarks2)
        Me.txtAttachedIDNumber1.Location = New System.Drawing.Point(172, 4)
        Me.txtAttachedIDNumber1.Name = "txtAttachedIDNumber1"
        Me.txtAttachedIDNumber1.Size = New System.Drawing.Size(150, 20)
        Me.Label569.Location = New System.Drawing.Point(328, 4)
        Me.Label569.Name = "Label569"
        Me.Label569.Size = New System.Drawing.Size(150, 20)
        Me.Label569.Text = "Letter Name 1"
        Me.txtLetterName1.Location = New System.Drawing.Point(484, 4)
        Me.txtLetterName1.Name = "txtLetterName1"
        Me.txtLetterName1.Size = New System.Drawing.Size(150, 20)
        Me.Label570.Location = New System.Drawing.Point(640, 4)
        Me.Label570.Name = "Label570"
        Me.Label570.Size = New System.Drawing.Size(150, 20)
        Me.CmdNamePath1.Location = New System.Drawing.Point(4, 39)
        Me.CmdNamePath1.Name = "CmdNamePath1"
        Me.CmdNamePath1.Size = New System.Drawing.Size(150, 23)
        Me.CmdNamePath1.Text = "Name Path 1"
        Me.cmdDelete1.Location = New System.Drawing.Point(160, 39)
        Me.cmdDelete1.Name = "cmdDelete1"
        Me.cmdDelete1.Size = New System.Drawing.Size(150, 23)
        Me.cmdDelete1.Text = "Delete 1"
        Me.cmdNew1.Location = New System.Drawing.Point(316, 39)
        Me.cmdNew1.Name = "cmdNew1"
        Me.cmdNew1.Size = New System.Drawing.Size(150, 23)
        Me.cmdNew1.Text = "New 1"
        Me.lstDocList1.Location = New System.Drawing.Point(472, 39)
        Me.lstDocList1.Name = "lstDocList1"
        Me.lstDocList1.Size = New System.Drawing.Size(310, 95)
        Me.cmdLetterSave1.Location = New System.Drawing.Point(4, 139)
        Me.cmdLetterSave1.Name = "cmdLetterSave1"
        Me.cmdLetterSave1.Size = New System.Drawing.Size(150, 23)
        Me.cmdLetterSave1.Text = "Letter Save 1"
        Me.Label573.Location = New System.Drawing.Point(160, 139)
        Me.Label573.Name = "Label573"
        Me.Label573.Size = New System.Drawing.Size(150, 20)
        Me.txtGarnishDays.Location = New System.Drawing.Point(316, 620)
        Me.txtGarnishDays.Name = "txtGarnishDays"
        Me.txtGarnishDays.Size = New System.Drawing.Size(150, 20)
        Me.txtSOLStartDate.Location = New System.Drawing.Point(160, 639)
        Me.txtSOLStartDate.Name = "txtSOLStartDate"
        Me.txtSOLStartDate.Size = New System.Drawing.Size(150, 20)
        Me.lblWhoAssigned.Location = New System.Drawing.Point(316, 124)
        Me.lblWhoAssigned.Name = "lblWhoAssigned"
        Me.lblWhoAssigned.Size = New System.Drawing.Size(150, 20)
        Me.lblWhoAssigned.Text = ""
        Me.lbl574.Location = New System.Drawing.Point(316, 639)
        Me.lbl574.Name = "lbl574"
        Me.lbl574.Size = New System.Drawing.Size(150, 20)
        Me.Label575.Location = New System.Drawing.Point(472, 639)
        Me.Label575.Name = "Label575"
        Me.Label575.Size = New System.Drawing.Size(150, 20)
        Me.cboCollectionType.Location = New System.Drawing.Point(472, 124)
        Me.cboCollectionType.Name = "cboCollectionType"
        Me.cboCollectionType.Size = New System.Drawing.Size(150, 21)
        Me.Panel1.Location = New System.Drawing.Point(4, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(318, 30)
        Me.Panel1.AutoScroll = True
        Me.Panel1.Controls.Add(Me.lblSettle)
        Me.Panel1.Controls.Add(Me.LinkLabel5)
        Me.lblSettle.Location = New System.Drawing.Point(4, 4)
        Me.lblSettle.Name = "lblSettle"
        Me.lblSettle.Size = New System.Drawing.Size(150, 20)
        Me.lblSettle.Text = "Settle"
        Me.LinkLabel5.Location = New System.Drawing.Point(160, 4)
        Me.LinkLabel5.Name = "LinkLabel5"
        Me.LinkLabel5.Size = New System.Drawing.Size(150, 20)
        Me.LinkLabel5.Text = "Settlement"
        Me.Panel2.Location = New System.Drawing.Point(120, 120)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(478, 53)
        Me.Panel2.Visible = False
        Me.Panel2.AutoScroll = True
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.BackColor = System.Drawing.SystemColors.Info
        Me.Panel2.Controls.Add(Me.Label578)
        Me.Panel2.Controls.Add(Me.ProgressBar1)
        Me.Panel2.Controls.Add(Me.ProgressBar2)
        Me.Label578.Location = New System.Drawing.Point(4, 4)
        Me.Label578.Name = "Label578"
        Me.Label578.Size = New System.Drawing.Size(150, 20)
        Me.ProgressBar1.Location = New System.Drawing.Point(160, 4)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(310, 20)
        Me.ProgressBar2.Location = New System.Drawing.Point(4, 29)
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(310, 20)
        Me.cmdLockUnlockCreditor2.Location = New System.Drawing.Point(784, 663)
        Me.cmdLockUnlockCreditor2.Name = "cmdLockUnlockCreditor2"
        Me.cmdLockUnlockCreditor2.Size = New System.Drawing.Size(178, 23)
        Me.cmdLockUnlockCreditor2.Text = "Lock Unlock Creditor 2"
        Me.cboInActiveCreditor2.Location = New System.Drawing.Point(4, 691)
        Me.cboInActiveCreditor2.Name = "cboInActiveCreditor2"
        Me.cboInActiveCreditor2.Size = New System.Drawing.Size(150, 21)
        Me.cboActiveCreditor2.Location = New System.Drawing.Point(160, 691)
        Me.cboActiveCreditor2.Name = "cboActiveCreditor2"
        Me.cboActiveCreditor2.Size = New System.Drawing.Size(150, 21)
        Me.Label159.Location = New System.Drawing.Point(316, 691)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(150, 20)
        Me.Label160.Location = New System.Drawing.Point(472, 691)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(150, 20)
        Me.Label172.Location = New System.Drawing.Point(628, 691)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(150, 20)
        Me.Line586.Location = New System.Drawing.Point(784, 691)
        Me.Line586.Name = "Line586"
        Me.Line586.Size = New System.Drawing.Size(150, 20)
        Me.Label587.Location = New System.Drawing.Point(4, 717)
        Me.Label587.Name = "Label587"
        Me.Label587.Size = New System.Drawing.Size(150, 20)
        Me.Label588.Location = New System.Drawing.Point(160, 717)
        Me.Label588.Name = "Label588"
        Me.Label588.Size = New System.Drawing.Size(150, 20)
        Me.Label588.Text = "Creditor Other 1"
        Me.txtCreditorOther1.Location = New System.Drawing.Point(316, 717)
        Me.txtCreditorOther1.Name = "txtCreditorOther1"
        Me.txtCreditorOther1.Size = New System.Drawing.Size(150, 20)
        Me.Label180.Location = New System.Drawing.Point(472, 717)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(150, 20)
        Me.lblOwedCreditor2.Location = New System.Drawing.Point(628, 717)
        Me.lblOwedCreditor2.Name = "lblOwedCreditor2"
        Me.lblOwedCreditor2.Size = New System.Drawing.Size(150, 20)
        Me.lblOwedCreditor2.Text = "Owed Creditor 2"
        Me.Label197.Location = New System.Drawing.Point(784, 717)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(150, 20)
        Me.Label196.Location = New System.Drawing.Point(4, 742)
        Me.Label196.Name = "Label196"
        Me.Label196.Size = New System.Drawing.Size(150, 20)
        Me.cmdRemoveCreditor1.Location = New System.Drawing.Point(160, 742)
        Me.cmdRemoveCreditor1.Name = "cmdRemoveCreditor1"
        Me.cmdRemoveCreditor1.Size = New System.Drawing.Size(150, 23)
        Me.cmdRemoveCreditor1.Text = "Remove Creditor 1"
        Me.lblOwedCreditor3.Location = New System.Drawing.Point(316, 742)
        Me.lblOwedCreditor3.Name = "lblOwedCreditor3"
        Me.lblOwedCreditor3.Size = New System.Drawing.Size(150, 20)
        Me.lblOwedCreditor3.Text = "Owed Creditor 3"
        Me.cmdOpenLetter3.Location = New System.Drawing.Point(344, 157)
        Me.cmdOpenLetter3.Name = "cmdOpenLetter3"
        Me.cmdOpenLetter3.Size = New System.Drawing.Size(150, 23)
        Me.cmdOpenLetter3.Text = "Open Letter 3"
        Me.cmdOpenLetter1.Location = New System.Drawing.Point(500, 157)
        Me.cmdOpenLetter1.Name = "cmdOpenLetter1"
        Me.cmdOpenLetter1.Size = New System.Drawing.Size(150, 23)
        Me.cmdOpenLetter1.Text = "Open Letter 1"
        Me.chkDoNotCall1.Location = New System.Drawing.Point(628, 809)
        Me.chkDoNotCall1.Name = "chkDoNotCall1"
        Me.chkDoNotCall1.Size = New System.Drawing.Size(150, 20)
        Me.chkDoNotCall1.Text = "Do Not Call 1"
        Me.chkDoNotCall2.Location = New System.Drawing.Point(4, 884)
        Me.chkDoNotCall2.Name = "chkDoNotCall2"
        Me.chkDoNotCall2.Size = New System.Drawing.Size(150, 20)
        Me.chkDoNotCall2.Text = "Do Not Call 2"
        Me.Label585.Location = New System.Drawing.Point(628, 639)
        Me.Label585.Name = "Label585"
        Me.Label585.Size = New System.Drawing.Size(150, 20)
        Me.txtSavedInterest.Location = New System.Drawing.Point(628, 124)
        Me.txtSavedInterest.Name = "txtSavedInterest"
        Me.txtSavedInterest.Size = New System.Drawing.Size(150, 20)
        Me.txtSavedRebates.Location = New System.Drawing.Point(784, 124)
        Me.txtSavedRebates.Name = "txtSavedRebates"
        Me.txtSavedRebates.Size = New System.Drawing.Size(150, 20)
        Me.Label589.Location = New System.Drawing.Point(784, 639)
        Me.Label589.Name = "Label589"
        Me.Label589.Size = New System.Drawing.Size(150, 20)
        Me.lblSettleHeader1.Location = New System.Drawing.Point(4, 664)
        Me.lblSettleHeader1.Name = "lblSettleHeader1"
        Me.lblSettleHeader1.Size = New System.Drawing.Size(150, 20)
        Me.lblSettleHeader1.Text = "Settle Header 1"
        Me.cboStateName.Location = New System.Drawing.Point(160, 664)
        Me.cboStateName.Name = "cboStateName"
        Me.cboStateName.Size = New System.Drawing.Size(150, 21)
        Me.Label591.Location = New System.Drawing.Point(316, 664)
        Me.Label591.Name = "Label591"
        Me.Label591.Size = New System.Drawing.Size(150, 20)
        Me.Label158.Location = New System.Drawing.Point(472, 664)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(150, 20)
        Me.Label147.Location = New System.Drawing.Point(628, 664)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(150, 20)
        Me.Label87.Location = New System.Drawing.Point(784, 664)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(150, 20)
        Me.Label263.Location = New System.Drawing.Point(4, 690)
        Me.Label263.Name = "Label263"
        Me.Label263.Size = New System.Drawing.Size(150, 20)
        Me.Label259.Location = New System.Drawing.Point(160, 690)
        Me.Label259.Name = "Label259"
        Me.Label259.Size = New System.Drawing.Size(150, 20)
        Me.Label20.Location = New System.Drawing.Point(316, 690)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(150, 20)
        Me.Label19.Location = New System.Drawing.Point(472, 690)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(150, 20)
        Me.cmdPrint.Location = New System.Drawing.Point(4, 150)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(150, 23)
        Me.cmdPrint.Text = "Print"
        Me.lblAmountC.Location = New System.Drawing.Point(472, 742)
        Me.lblAmountC.Name = "lblAmountC"
        Me.lblAmountC.Size = New System.Drawing.Size(150, 20)
        Me.lblAmountC.Text = "Amount C"
        Me.lblDateC.Location = New System.Drawing.Point(628, 742)
        Me.lblDateC.Name = "lblDateC"
        Me.lblDateC.Size = New System.Drawing.Size(150, 20)
        Me.lblDateC.Text = "Date C"
        Me.lblYourPercent1.Location = New System.Drawing.Point(4, 29)
        Me.lblYourPercent1.Name = "lblYourPercent1"
        Me.lblYourPercent1.Size = New System.Drawing.Size(150, 20)
        Me.lblYourPercent1.Text = "Your Percent 1"
        Me.lblClientNotesHeader.Location = New System.Drawing.Point(784, 742)
        Me.lblClientNotesHeader.Name = "lblClientNotesHeader"
        Me.lblClientNotesHeader.Size = New System.Drawing.Size(157, 20)
        Me.lblClientNotesHeader.Text = "Client Notes Header"
        Me.Label593.Location = New System.Drawing.Point(628, 690)
        Me.Label593.Name = "Label593"
        Me.Label593.Size = New System.Drawing.Size(150, 20)
        Me.txtBackColor.Location = New System.Drawing.Point(160, 150)
        Me.txtBackColor.Name = "txtBackColor"
        Me.txtBackColor.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefinedG2.Location = New System.Drawing.Point(472, 620)
        Me.lblUserDefinedG2.Name = "lblUserDefinedG2"
        Me.lblUserDefinedG2.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefinedG2.Text = "User Defined G 2"
        Me.txtGarnOther2.Location = New System.Drawing.Point(628, 620)
        Me.txtGarnOther2.Name = "txtGarnOther2"
        Me.txtGarnOther2.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefinedG1.Location = New System.Drawing.Point(784, 620)
        Me.lblUserDefinedG1.Name = "lblUserDefinedG1"
        Me.lblUserDefinedG1.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefinedG1.Text = "User Defined G 1"
        Me.txtGarnOther1.Location = New System.Drawing.Point(4, 645)
        Me.txtGarnOther1.Name = "txtGarnOther1"
        Me.txtGarnOther1.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefinedG4.Location = New System.Drawing.Point(160, 645)
        Me.lblUserDefinedG4.Name = "lblUserDefinedG4"
        Me.lblUserDefinedG4.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefinedG4.Text = "User Defined G 4"
        Me.txtGarnOther4.Location = New System.Drawing.Point(316, 645)
        Me.txtGarnOther4.Name = "txtGarnOther4"
        Me.txtGarnOther4.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefinedG3.Location = New System.Drawing.Point(472, 645)
        Me.lblUserDefinedG3.Name = "lblUserDefinedG3"
        Me.lblUserDefinedG3.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefinedG3.Text = "User Defined G 3"
        Me.txtGarnOther3.Location = New System.Drawing.Point(628, 645)
        Me.txtGarnOther3.Name = "txtGarnOther3"
        Me.txtGarnOther3.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefinedG8.Location = New System.Drawing.Point(784, 645)
        Me.lblUserDefinedG8.Name = "lblUserDefinedG8"
        Me.lblUserDefinedG8.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefinedG8.Text = "User Defined G 8"
        Me.txtGarnOther8.Location = New System.Drawing.Point(4, 670)
        Me.txtGarnOther8.Name = "txtGarnOther8"
        Me.txtGarnOther8.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefinedG7.Location = New System.Drawing.Point(160, 670)
        Me.lblUserDefinedG7.Name = "lblUserDefinedG7"
        Me.lblUserDefinedG7.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefinedG7.Text = "User Defined G 7"
        Me.txtGarnOther7.Location = New System.Drawing.Point(316, 670)
        Me.txtGarnOther7.Name = "txtGarnOther7"
        Me.txtGarnOther7.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefinedG6.Location = New System.Drawing.Point(472, 670)
        Me.lblUserDefinedG6.Name = "lblUserDefinedG6"
        Me.lblUserDefinedG6.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefinedG6.Text = "User Defined G 6"
        Me.txtGarnOther6.Location = New System.Drawing.Point(628, 670)
        Me.txtGarnOther6.Name = "txtGarnOther6"
        Me.txtGarnOther6.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefinedG5.Location = New System.Drawing.Point(784, 670)
        Me.lblUserDefinedG5.Name = "lblUserDefinedG5"
        Me.lblUserDefinedG5.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefinedG5.Text = "User Defined G 5"
        Me.txtGarnOther5.Location = New System.Drawing.Point(4, 695)
        Me.txtGarnOther5.Name = "txtGarnOther5"
        Me.txtGarnOther5.Size = New System.Drawing.Size(150, 20)
        Me.cmdNext.Location = New System.Drawing.Point(316, 150)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Size = New System.Drawing.Size(150, 23)
        Me.cmdNext.Text = "Next"
        Me.cmdNext.Visible = False
        Me.cmdPrevious.Location = New System.Drawing.Point(472, 150)
        Me.cmdPrevious.Name = "cmdPrevious"
        Me.cmdPrevious.Size = New System.Drawing.Size(150, 23)
        Me.cmdPrevious.Text = "Previous"
        Me.cmdPrevious.Visible = False
        Me.lblDebtorCount.Location = New System.Drawing.Point(628, 150)
        Me.lblDebtorCount.Name = "lblDebtorCount"
        Me.lblDebtorCount.Size = New System.Drawing.Size(150, 20)
        Me.lblDebtorCount.Text = "Debtor Count"
        Me.lblDebtorCount.Visible = False
        Me.Label5.Location = New System.Drawing.Point(784, 150)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(150, 20)
        Me.Label4.Location = New System.Drawing.Point(4, 178)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(150, 20)
        Me.txtCourtAddress.Location = New System.Drawing.Point(784, 690)
        Me.txtCourtAddress.Name = "txtCourtAddress"
        Me.txtCourtAddress.Size = New System.Drawing.Size(150, 20)
        Me.txtBankPhone.Location = New System.Drawing.Point(472, 129)
        Me.txtBankPhone.Name = "txtBankPhone"
        Me.txtBankPhone.Size = New System.Drawing.Size(150, 20)
        Me.txtBankPhone.Text = "Bank Phone"
        Me.txtBankPhone11.Location = New System.Drawing.Point(628, 129)
        Me.txtBankPhone11.Name = "txtBankPhone11"
        Me.txtBankPhone11.Size = New System.Drawing.Size(150, 20)
        Me.Label256.Location = New System.Drawing.Point(4, 715)
        Me.Label256.Name = "Label256"
        Me.Label256.Size = New System.Drawing.Size(150, 20)
        Me.txtBankPhone12.Location = New System.Drawing.Point(4, 54)
        Me.txtBankPhone12.Name = "txtBankPhone12"
        Me.txtBankPhone12.Size = New System.Drawing.Size(150, 20)
        Me.DateTimePicker4.Location = New System.Drawing.Point(160, 715)
        Me.DateTimePicker4.Name = "DateTimePicker4"
        Me.DateTimePicker4.Size = New System.Drawing.Size(150, 20)
        Me.DateTimePicker10.Location = New System.Drawing.Point(316, 715)
        Me.DateTimePicker10.Name = "DateTimePicker10"
        Me.DateTimePicker10.Size = New System.Drawing.Size(150, 20)
        Me.DateTimePicker9.Location = New System.Drawing.Point(472, 715)
        Me.DateTimePicker9.Name = "DateTimePicker9"
        Me.DateTimePicker9.Size = New System.Drawing.Size(150, 20)
        Me.DateTimePicker8.Location = New System.Drawing.Point(628, 715)
        Me.DateTimePicker8.Name = "DateTimePicker8"
        Me.DateTimePicker8.Size = New System.Drawing.Size(150, 20)
        Me.DateTimePicker7.Location = New System.Drawing.Point(784, 715)
        Me.DateTimePicker7.Name = "DateTimePicker7"
        Me.DateTimePicker7.Size = New System.Drawing.Size(150, 20)
        Me.DateTimePicker6.Location = New System.Drawing.Point(4, 740)
        Me.DateTimePicker6.Name = "DateTimePicker6"
        Me.DateTimePicker6.Size = New System.Drawing.Size(150, 20)
        Me.DateTimePicker5.Location = New System.Drawing.Point(160, 740)
        Me.DateTimePicker5.Name = "DateTimePicker5"
        Me.DateTimePicker5.Size = New System.Drawing.Size(150, 20)
        Me.DateTimePicker1.Location = New System.Drawing.Point(316, 740)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(150, 20)
        Me.DateTimePicker3.Location = New System.Drawing.Point(472, 740)
        Me.DateTimePicker3.Name = "DateTimePicker3"
        Me.DateTimePicker3.Size = New System.Drawing.Size(150, 20)
        Me.DateTimePicker2.Location = New System.Drawing.Point(628, 740)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(150, 20)
        Me.Panel3.Location = New System.Drawing.Point(4, 4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(318, 31)
        Me.Panel3.AutoScroll = True
        Me.Panel3.Controls.Add(Me.cmdRequestClose)
        Me.Panel3.Controls.Add(Me.Label261)
        Me.cmdRequestClose.Location = New System.Drawing.Point(4, 4)
        Me.cmdRequestClose.Name = "cmdRequestClose"
        Me.cmdRequestClose.Size = New System.Drawing.Size(150, 23)
        Me.cmdRequestClose.Text = "Request Close"
        Me.Label261.Location = New System.Drawing.Point(160, 4)
        Me.Label261.Name = "Label261"
        Me.Label261.Size = New System.Drawing.Size(150, 20)
        Me.cboLastResult1.Location = New System.Drawing.Point(784, 809)
        Me.cboLastResult1.Name = "cboLastResult1"
        Me.cboLastResult1.Size = New System.Drawing.Size(150, 21)
        Me.cboLastResult2.Location = New System.Drawing.Point(160, 884)
        Me.cboLastResult2.Name = "cboLastResult2"
        Me.cboLastResult2.Size = New System.Drawing.Size(150, 21)
        Me.Label605.Location = New System.Drawing.Point(4, 765)
        Me.Label605.Name = "Label605"
        Me.Label605.Size = New System.Drawing.Size(157, 20)
        Me.Label605.Text = "Date Time Picker 13"
        Me.DateTimePicker13.Location = New System.Drawing.Point(167, 765)
        Me.DateTimePicker13.Name = "DateTimePicker13"
        Me.DateTimePicker13.Size = New System.Drawing.Size(150, 20)
        Me.DateTimePicker14.Location = New System.Drawing.Point(323, 765)
        Me.DateTimePicker14.Name = "DateTimePicker14"
        Me.DateTimePicker14.Size = New System.Drawing.Size(150, 20)
        Me.Panel4.Location = New System.Drawing.Point(120, 120)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(162, 30)
        Me.Panel4.Visible = False
        Me.Panel4.AutoScroll = True
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.BackColor = System.Drawing.SystemColors.Info
        Me.Panel4.Controls.Add(Me.Label608)
        Me.Label608.Location = New System.Drawing.Point(4, 4)
        Me.Label608.Name = "Label608"
        Me.Label608.Size = New System.Drawing.Size(150, 20)
        Me.txtSettlement.Location = New System.Drawing.Point(479, 765)
        Me.txtSettlement.Name = "txtSettlement"
        Me.txtSettlement.Size = New System.Drawing.Size(150, 20)
        Me.Label240.Location = New System.Drawing.Point(635, 765)
        Me.Label240.Name = "Label240"
        Me.Label240.Size = New System.Drawing.Size(150, 20)
        Me.txtLetterSettle1.Location = New System.Drawing.Point(316, 617)
        Me.txtLetterSettle1.Name = "txtLetterSettle1"
        Me.txtLetterSettle1.Size = New System.Drawing.Size(150, 20)
        Me.txtLetterSettlePer1.Location = New System.Drawing.Point(472, 617)
        Me.txtLetterSettlePer1.Name = "txtLetterSettlePer1"
        Me.txtLetterSettlePer1.Size = New System.Drawing.Size(150, 20)
        Me.cmdNote2Debtor1.Location = New System.Drawing.Point(628, 617)
        Me.cmdNote2Debtor1.Name = "cmdNote2Debtor1"
        Me.cmdNote2Debtor1.Size = New System.Drawing.Size(150, 23)
        Me.cmdNote2Debtor1.Text = "Note 2Debtor 1"
        Me.cmdNote2Debtor2.Location = New System.Drawing.Point(628, 417)
        Me.cmdNote2Debtor2.Name = "cmdNote2Debtor2"
        Me.cmdNote2Debtor2.Size = New System.Drawing.Size(150, 23)
        Me.cmdNote2Debtor2.Text = "Note 2Debtor 2"
        Me.txtLetterSettle2.Location = New System.Drawing.Point(4, 445)
        Me.txtLetterSettle2.Name = "txtLetterSettle2"
        Me.txtLetterSettle2.Size = New System.Drawing.Size(150, 20)
        Me.txtLetterSettlePer2.Location = New System.Drawing.Point(160, 445)
        Me.txtLetterSettlePer2.Name = "txtLetterSettlePer2"
        Me.txtLetterSettlePer2.Size = New System.Drawing.Size(150, 20)
        Me.Label242.Location = New System.Drawing.Point(791, 765)
        Me.Label242.Name = "Label242"
        Me.Label242.Size = New System.Drawing.Size(150, 20)
        Me.PanelLetter1.Location = New System.Drawing.Point(120, 120)
        Me.PanelLetter1.Name = "PanelLetter1"
        Me.PanelLetter1.Size = New System.Drawing.Size(474, 30)
        Me.PanelLetter1.Visible = False
        Me.PanelLetter1.AutoScroll = True
        Me.PanelLetter1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelLetter1.BackColor = System.Drawing.SystemColors.Info
        Me.PanelLetter1.Controls.Add(Me.lblClose1)
        Me.PanelLetter1.Controls.Add(Me.lbl243)
        Me.PanelLetter1.Controls.Add(Me.txtNotes1)
        Me.lblClose1.Location = New System.Drawing.Point(4, 4)
        Me.lblClose1.Name = "lblClose1"
        Me.lblClose1.Size = New System.Drawing.Size(150, 20)
        Me.lblClose1.Text = "Close"
        Me.lbl243.Location = New System.Drawing.Point(160, 4)
        Me.lbl243.Name = "lbl243"
        Me.lbl243.Size = New System.Drawing.Size(150, 20)
        Me.lbl243.Text = "Notes 1"
        Me.txtNotes1.Location = New System.Drawing.Point(316, 4)
        Me.txtNotes1.Name = "txtNotes1"
        Me.txtNotes1.Size = New System.Drawing.Size(150, 20)
        Me.PanelLetter2.Location = New System.Drawing.Point(120, 120)
        Me.PanelLetter2.Name = "PanelLetter2"
        Me.PanelLetter2.Size = New System.Drawing.Size(474, 30)
        Me.PanelLetter2.Visible = False
        Me.PanelLetter2.AutoScroll = True
        Me.PanelLetter2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PanelLetter2.BackColor = System.Drawing.SystemColors.Info
        Me.PanelLetter2.Controls.Add(Me.txtNotes2)
        Me.PanelLetter2.Controls.Add(Me.lblClose2)
        Me.PanelLetter2.Controls.Add(Me.lbl611)
        Me.txtNotes2.Location = New System.Drawing.Point(4, 4)
        Me.txtNotes2.Name = "txtNotes2"
        Me.txtNotes2.Size = New System.Drawing.Size(150, 20)
        Me.lblClose2.Location = New System.Drawing.Point(160, 4)
        Me.lblClose2.Name = "lblClose2"
        Me.lblClose2.Size = New System.Drawing.Size(150, 20)
        Me.lblClose2.Text = "Close"
        Me.lbl611.Location = New System.Drawing.Point(316, 4)
        Me.lbl611.Name = "lbl611"
        Me.lbl611.Size = New System.Drawing.Size(150, 20)
        Me.Pick3_1.Location = New System.Drawing.Point(4, 835)
        Me.Pick3_1.Name = "Pick3_1"
        Me.Pick3_1.Size = New System.Drawing.Size(150, 20)
        Me.Pick4_1.Location = New System.Drawing.Point(160, 835)
        Me.Pick4_1.Name = "Pick4_1"
        Me.Pick4_1.Size = New System.Drawing.Size(150, 20)
        Me.Pick5_1.Location = New System.Drawing.Point(316, 835)
        Me.Pick5_1.Name = "Pick5_1"
        Me.Pick5_1.Size = New System.Drawing.Size(150, 20)
        Me.Pick6_1.Location = New System.Drawing.Point(472, 835)
        Me.Pick6_1.Name = "Pick6_1"
        Me.Pick6_1.Size = New System.Drawing.Size(150, 20)
        Me.Pick7_1.Location = New System.Drawing.Point(628, 835)
        Me.Pick7_1.Name = "Pick7_1"
        Me.Pick7_1.Size = New System.Drawing.Size(150, 20)
        Me.Pick8_1.Location = New System.Drawing.Point(784, 835)
        Me.Pick8_1.Name = "Pick8_1"
        Me.Pick8_1.Size = New System.Drawing.Size(150, 20)
        Me.Pick9_1.Location = New System.Drawing.Point(4, 860)
        Me.Pick9_1.Name = "Pick9_1"
        Me.Pick9_1.Size = New System.Drawing.Size(150, 20)
        Me.Pick10_1.Location = New System.Drawing.Point(160, 860)
        Me.Pick10_1.Name = "Pick10_1"
        Me.Pick10_1.Size = New System.Drawing.Size(150, 20)
        Me.Pick11_1.Location = New System.Drawing.Point(316, 860)
        Me.Pick11_1.Name = "Pick11_1"
        Me.Pick11_1.Size = New System.Drawing.Size(150, 20)
        Me.Pick12_1.Location = New System.Drawing.Point(472, 860)
        Me.Pick12_1.Name = "Pick12_1"
        Me.Pick12_1.Size = New System.Drawing.Size(150, 20)
        Me.Pick13_1.Location = New System.Drawing.Point(628, 860)
        Me.Pick13_1.Name = "Pick13_1"
        Me.Pick13_1.Size = New System.Drawing.Size(150, 20)
        Me.Pick14_1.Location = New System.Drawing.Point(784, 860)
        Me.Pick14_1.Name = "Pick14_1"
        Me.Pick14_1.Size = New System.Drawing.Size(150, 20)
        Me.Pick15_1.Location = New System.Drawing.Point(4, 885)
        Me.Pick15_1.Name = "Pick15_1"
        Me.Pick15_1.Size = New System.Drawing.Size(150, 20)
        Me.Pick2_1.Location = New System.Drawing.Point(160, 885)
        Me.Pick2_1.Name = "Pick2_1"
        Me.Pick2_1.Size = New System.Drawing.Size(150, 20)
        Me.Pick1_1.Location = New System.Drawing.Point(316, 885)
        Me.Pick1_1.Name = "Pick1_1"
        Me.Pick1_1.Size = New System.Drawing.Size(150, 20)
        Me.Pick1_2.Location = New System.Drawing.Point(316, 884)
        Me.Pick1_2.Name = "Pick1_2"
        Me.Pick1_2.Size = New System.Drawing.Size(150, 20)
        Me.Pick2_2.Location = New System.Drawing.Point(472, 884)
        Me.Pick2_2.Name = "Pick2_2"
        Me.Pick2_2.Size = New System.Drawing.Size(150, 20)
        Me.Pick3_2.Location = New System.Drawing.Point(628, 884)
        Me.Pick3_2.Name = "Pick3_2"
        Me.Pick3_2.Size = New System.Drawing.Size(150, 20)
        Me.Pick4_2.Location = New System.Drawing.Point(784, 884)
        Me.Pick4_2.Name = "Pick4_2"
        Me.Pick4_2.Size = New System.Drawing.Size(150, 20)
        Me.Pick5_2.Location = New System.Drawing.Point(4, 910)
        Me.Pick5_2.Name = "Pick5_2"
        Me.Pick5_2.Size = New System.Drawing.Size(150, 20)
        Me.Pick6_2.Location = New System.Drawing.Point(160, 910)
        Me.Pick6_2.Name = "Pick6_2"
        Me.Pick6_2.Size = New System.Drawing.Size(150, 20)
        Me.Pick7_2.Location = New System.Drawing.Point(316, 910)
        Me.Pick7_2.Name = "Pick7_2"
        Me.Pick7_2.Size = New System.Drawing.Size(150, 20)
        Me.Pick8_2.Location = New System.Drawing.Point(472, 910)
        Me.Pick8_2.Name = "Pick8_2"
        Me.Pick8_2.Size = New System.Drawing.Size(150, 20)
        Me.Pick10_2.Location = New System.Drawing.Point(628, 910)
        Me.Pick10_2.Name = "Pick10_2"
        Me.Pick10_2.Size = New System.Drawing.Size(150, 20)
        Me.Pick12_2.Location = New System.Drawing.Point(784, 910)
        Me.Pick12_2.Name = "Pick12_2"
        Me.Pick12_2.Size = New System.Drawing.Size(150, 20)
        Me.Pick9_2.Location = New System.Drawing.Point(4, 935)
        Me.Pick9_2.Name = "Pick9_2"
        Me.Pick9_2.Size = New System.Drawing.Size(150, 20)
        Me.Pick11_2.Location = New System.Drawing.Point(160, 935)
        Me.Pick11_2.Name = "Pick11_2"
        Me.Pick11_2.Size = New System.Drawing.Size(150, 20)
        Me.Pick14_2.Location = New System.Drawing.Point(316, 935)
        Me.Pick14_2.Name = "Pick14_2"
        Me.Pick14_2.Size = New System.Drawing.Size(150, 20)
        Me.Pick13_2.Location = New System.Drawing.Point(472, 935)
        Me.Pick13_2.Name = "Pick13_2"
        Me.Pick13_2.Size = New System.Drawing.Size(150, 20)
        Me.Pick15_2.Location = New System.Drawing.Point(628, 935)
        Me.Pick15_2.Name = "Pick15_2"
        Me.Pick15_2.Size = New System.Drawing.Size(150, 20)
        Me.Panel6.Location = New System.Drawing.Point(4, 4)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(318, 30)
        Me.Panel6.AutoScroll = True
        Me.Panel6.Controls.Add(Me.rdoSettleDollar2)
        Me.Panel6.Controls.Add(Me.rdoSettlePer2)
        Me.rdoSettleDollar2.Location = New System.Drawing.Point(4, 4)
        Me.rdoSettleDollar2.Name = "rdoSettleDollar2"
        Me.rdoSettleDollar2.Size = New System.Drawing.Size(150, 20)
        Me.rdoSettleDollar2.Text = "Settle Dollar 2"
        Me.rdoSettlePer2.Location = New System.Drawing.Point(160, 4)
        Me.rdoSettlePer2.Name = "rdoSettlePer2"
        Me.rdoSettlePer2.Size = New System.Drawing.Size(150, 20)
        Me.rdoSettlePer2.Text = "Settle Per 2"
        Me.Panel7.Location = New System.Drawing.Point(4, 4)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(474, 30)
        Me.Panel7.AutoScroll = True
        Me.Panel7.Controls.Add(Me.Label612)
        Me.Panel7.Controls.Add(Me.rdoSettleDollar1)
        Me.Panel7.Controls.Add(Me.rdoSettlePer1)
        Me.Label612.Location = New System.Drawing.Point(4, 4)
        Me.Label612.Name = "Label612"
        Me.Label612.Size = New System.Drawing.Size(150, 20)
        Me.rdoSettleDollar1.Location = New System.Drawing.Point(160, 4)
        Me.rdoSettleDollar1.Name = "rdoSettleDollar1"
        Me.rdoSettleDollar1.Size = New System.Drawing.Size(150, 20)
        Me.rdoSettleDollar1.Text = "Settle Dollar 1"
        Me.rdoSettlePer1.Location = New System.Drawing.Point(316, 4)
        Me.rdoSettlePer1.Name = "rdoSettlePer1"
        Me.rdoSettlePer1.Size = New System.Drawing.Size(150, 20)
        Me.rdoSettlePer1.Text = "Settle Per 1"
        Me.cmdScore1.Location = New System.Drawing.Point(472, 885)
        Me.cmdScore1.Name = "cmdScore1"
        Me.cmdScore1.Size = New System.Drawing.Size(150, 23)
        Me.cmdScore1.Text = "Score 1"
        Me.txtPTPAmount10.Location = New System.Drawing.Point(472, 340)
        Me.txtPTPAmount10.Name = "txtPTPAmount10"
        Me.txtPTPAmount10.Size = New System.Drawing.Size(150, 20)
        Me.txtPTPAmount9.Location = New System.Drawing.Point(628, 340)
        Me.txtPTPAmount9.Name = "txtPTPAmount9"
        Me.txtPTPAmount9.Size = New System.Drawing.Size(150, 20)
        Me.txtPTPAmount8.Location = New System.Drawing.Point(4, 366)
        Me.txtPTPAmount8.Name = "txtPTPAmount8"
        Me.txtPTPAmount8.Size = New System.Drawing.Size(150, 20)
        Me.txtPTPAmount7.Location = New System.Drawing.Point(160, 366)
        Me.txtPTPAmount7.Name = "txtPTPAmount7"
        Me.txtPTPAmount7.Size = New System.Drawing.Size(150, 20)
        Me.txtPTPAmount6.Location = New System.Drawing.Point(316, 366)
        Me.txtPTPAmount6.Name = "txtPTPAmount6"
        Me.txtPTPAmount6.Size = New System.Drawing.Size(150, 20)
        Me.txtPTPAmount5.Location = New System.Drawing.Point(472, 366)
        Me.txtPTPAmount5.Name = "txtPTPAmount5"
        Me.txtPTPAmount5.Size = New System.Drawing.Size(150, 20)
        Me.txtPTPAmount4.Location = New System.Drawing.Point(628, 366)
        Me.txtPTPAmount4.Name = "txtPTPAmount4"
        Me.txtPTPAmount4.Size = New System.Drawing.Size(150, 20)
        Me.txtPTPAmount3.Location = New System.Drawing.Point(4, 391)
        Me.txtPTPAmount3.Name = "txtPTPAmount3"
        Me.txtPTPAmount3.Size = New System.Drawing.Size(150, 20)
        Me.txtPTPAmount2.Location = New System.Drawing.Point(160, 391)
        Me.txtPTPAmount2.Name = "txtPTPAmount2"
        Me.txtPTPAmount2.Size = New System.Drawing.Size(150, 20)
        Me.lbl241.Location = New System.Drawing.Point(4, 790)
        Me.lbl241.Name = "lbl241"
        Me.lbl241.Size = New System.Drawing.Size(150, 20)
        Me.txtPTPAmount1.Location = New System.Drawing.Point(316, 391)
        Me.txtPTPAmount1.Name = "txtPTPAmount1"
        Me.txtPTPAmount1.Size = New System.Drawing.Size(150, 20)
        Me.cmdScore2.Location = New System.Drawing.Point(784, 935)
        Me.cmdScore2.Name = "cmdScore2"
        Me.cmdScore2.Size = New System.Drawing.Size(150, 23)
        Me.cmdScore2.Text = "Score 2"
        Me.PickerLetters1_1.Location = New System.Drawing.Point(4, 645)
        Me.PickerLetters1_1.Name = "PickerLetters1_1"
        Me.PickerLetters1_1.Size = New System.Drawing.Size(150, 20)
        Me.PickerLetters2_1.Location = New System.Drawing.Point(160, 645)
        Me.PickerLetters2_1.Name = "PickerLetters2_1"
        Me.PickerLetters2_1.Size = New System.Drawing.Size(150, 20)
        Me.PickerLetters1_2.Location = New System.Drawing.Point(316, 445)
        Me.PickerLetters1_2.Name = "PickerLetters1_2"
        Me.PickerLetters1_2.Size = New System.Drawing.Size(150, 20)
        Me.PickerLetters2_2.Location = New System.Drawing.Point(472, 445)
        Me.PickerLetters2_2.Name = "PickerLetters2_2"
        Me.PickerLetters2_2.Size = New System.Drawing.Size(150, 20)
        Me.Panel8.Location = New System.Drawing.Point(120, 120)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(478, 30)
        Me.Panel8.Visible = False
        Me.Panel8.AutoScroll = True
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel8.BackColor = System.Drawing.SystemColors.Info
        Me.Panel8.Controls.Add(Me.LblPanelLabel)
        Me.Panel8.Controls.Add(Me.ProgressBar3)
        Me.LblPanelLabel.Location = New System.Drawing.Point(4, 4)
        Me.LblPanelLabel.Name = "LblPanelLabel"
        Me.LblPanelLabel.Size = New System.Drawing.Size(150, 20)
        Me.LblPanelLabel.Text = "Panel Label"
        Me.ProgressBar3.Location = New System.Drawing.Point(160, 4)
        Me.ProgressBar3.Name = "ProgressBar3"
        Me.ProgressBar3.Size = New System.Drawing.Size(310, 20)
        Me.PickerDebtorAddress1.Location = New System.Drawing.Point(628, 885)
        Me.PickerDebtorAddress1.Name = "PickerDebtorAddress1"
        Me.PickerDebtorAddress1.Size = New System.Drawing.Size(150, 20)
        Me.PickerDebtorAddress2.Location = New System.Drawing.Point(4, 963)
        Me.PickerDebtorAddress2.Name = "PickerDebtorAddress2"
        Me.PickerDebtorAddress2.Size = New System.Drawing.Size(150, 20)
        Me.lblAccountNumber1.Location = New System.Drawing.Point(160, 178)
        Me.lblAccountNumber1.Name = "lblAccountNumber1"
        Me.lblAccountNumber1.Size = New System.Drawing.Size(150, 20)
        Me.lblAccountNumber1.Text = "Account Number 1"
        Me.PickerPhone21.Location = New System.Drawing.Point(784, 885)
        Me.PickerPhone21.Name = "PickerPhone21"
        Me.PickerPhone21.Size = New System.Drawing.Size(150, 20)
        Me.PickerPhone11.Location = New System.Drawing.Point(4, 913)
        Me.PickerPhone11.Name = "PickerPhone11"
        Me.PickerPhone11.Size = New System.Drawing.Size(150, 20)
        Me.PickerPhone22.Location = New System.Drawing.Point(160, 963)
        Me.PickerPhone22.Name = "PickerPhone22"
        Me.PickerPhone22.Size = New System.Drawing.Size(150, 20)
        Me.PickerPhone12.Location = New System.Drawing.Point(316, 963)
        Me.PickerPhone12.Name = "PickerPhone12"
        Me.PickerPhone12.Size = New System.Drawing.Size(150, 20)
        Me.Label606.Location = New System.Drawing.Point(160, 913)
        Me.Label606.Name = "Label606"
        Me.Label606.Size = New System.Drawing.Size(150, 20)
        Me.Label614.Location = New System.Drawing.Point(316, 913)
        Me.Label614.Name = "Label614"
        Me.Label614.Size = New System.Drawing.Size(150, 20)
        Me.Label613.Location = New System.Drawing.Point(472, 913)
        Me.Label613.Name = "Label613"
        Me.Label613.Size = New System.Drawing.Size(150, 20)
        Me.Label607.Location = New System.Drawing.Point(628, 913)
        Me.Label607.Name = "Label607"
        Me.Label607.Size = New System.Drawing.Size(150, 20)
        Me.Label617.Location = New System.Drawing.Point(784, 913)
        Me.Label617.Name = "Label617"
        Me.Label617.Size = New System.Drawing.Size(150, 20)
        Me.Label616.Location = New System.Drawing.Point(4, 938)
        Me.Label616.Name = "Label616"
        Me.Label616.Size = New System.Drawing.Size(150, 20)
        Me.Label615.Location = New System.Drawing.Point(160, 938)
        Me.Label615.Name = "Label615"
        Me.Label615.Size = New System.Drawing.Size(150, 20)
        Me.Panel9.Location = New System.Drawing.Point(4, 4)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(630, 53)
        Me.Panel9.AutoScroll = True
        Me.Panel9.Controls.Add(Me.lblCreditorTotals1)
        Me.Panel9.Controls.Add(Me.lblCreditorTotals2)
        Me.Panel9.Controls.Add(Me.lblCreditorTotals3)
        Me.Panel9.Controls.Add(Me.lblCreditorTotals4)
        Me.Panel9.Controls.Add(Me.lblYourPercent1)
        Me.Label618.Location = New System.Drawing.Point(160, 695)
        Me.Label618.Name = "Label618"
        Me.Label618.Size = New System.Drawing.Size(150, 20)
        Me.Label618.Text = "Garnishees"
        Me.cboGarnishees.Location = New System.Drawing.Point(316, 695)
        Me.cboGarnishees.Name = "cboGarnishees"
        Me.cboGarnishees.Size = New System.Drawing.Size(150, 21)
        Me.cmdNewGarnishees.Location = New System.Drawing.Point(472, 695)
        Me.cmdNewGarnishees.Name = "cmdNewGarnishees"
        Me.cmdNewGarnishees.Size = New System.Drawing.Size(150, 23)
        Me.cmdNewGarnishees.Text = "New Garnishees"
        Me.txtGarnishee.Location = New System.Drawing.Point(628, 695)
        Me.txtGarnishee.Name = "txtGarnishee"
        Me.txtGarnishee.Size = New System.Drawing.Size(150, 20)
        Me.txtGarnisheeID.Location = New System.Drawing.Point(784, 695)
        Me.txtGarnisheeID.Name = "txtGarnisheeID"
        Me.txtGarnisheeID.Size = New System.Drawing.Size(150, 20)
        Me.cmdDeleteAccount.Location = New System.Drawing.Point(316, 178)
        Me.cmdDeleteAccount.Name = "cmdDeleteAccount"
        Me.cmdDeleteAccount.Size = New System.Drawing.Size(150, 23)
        Me.cmdDeleteAccount.Text = "Delete Account"
        Me.cboJudgeType.Location = New System.Drawing.Point(160, 790)
        Me.cboJudgeType.Name = "cboJudgeType"
        Me.cboJudgeType.Size = New System.Drawing.Size(150, 21)
        Me.Label619.Location = New System.Drawing.Point(316, 790)
        Me.Label619.Name = "Label619"
        Me.Label619.Size = New System.Drawing.Size(150, 20)
        Me.lbl620.Location = New System.Drawing.Point(472, 790)
        Me.lbl620.Name = "lbl620"
        Me.lbl620.Size = New System.Drawing.Size(150, 20)
        Me.chkPayroll011.Location = New System.Drawing.Point(316, 645)
        Me.chkPayroll011.Name = "chkPayroll011"
        Me.chkPayroll011.Size = New System.Drawing.Size(150, 20)
        Me.chkPayroll011.Text = "Payroll 011"
        Me.chkPayroll021.Location = New System.Drawing.Point(472, 645)
        Me.chkPayroll021.Name = "chkPayroll021"
        Me.chkPayroll021.Size = New System.Drawing.Size(150, 20)
        Me.chkPayroll021.Text = "Payroll 021"
        Me.chkPayroll031.Location = New System.Drawing.Point(628, 645)
        Me.chkPayroll031.Name = "chkPayroll031"
        Me.chkPayroll031.Size = New System.Drawing.Size(150, 20)
        Me.chkPayroll031.Text = "Payroll 031"
        Me.chkPayroll041.Location = New System.Drawing.Point(4, 670)
        Me.chkPayroll041.Name = "chkPayroll041"
        Me.chkPayroll041.Size = New System.Drawing.Size(150, 20)
        Me.chkPayroll041.Text = "Payroll 041"
        Me.chkPayroll051.Location = New System.Drawing.Point(160, 670)
        Me.chkPayroll051.Name = "chkPayroll051"
        Me.chkPayroll051.Size = New System.Drawing.Size(150, 20)
        Me.chkPayroll051.Text = "Payroll 051"
        Me.chkPayroll061.Location = New System.Drawing.Point(316, 670)
        Me.chkPayroll061.Name = "chkPayroll061"
        Me.chkPayroll061.Size = New System.Drawing.Size(150, 20)
        Me.chkPayroll061.Text = "Payroll 061"
        Me.chkPayroll081.Location = New System.Drawing.Point(472, 670)
        Me.chkPayroll081.Name = "chkPayroll081"
        Me.chkPayroll081.Size = New System.Drawing.Size(150, 20)
        Me.chkPayroll081.Text = "Payroll 081"
        Me.chkPayroll091.Location = New System.Drawing.Point(628, 670)
        Me.chkPayroll091.Name = "chkPayroll091"
        Me.chkPayroll091.Size = New System.Drawing.Size(150, 20)
        Me.chkPayroll091.Text = "Payroll 091"
        Me.chkPayroll101.Location = New System.Drawing.Point(4, 695)
        Me.chkPayroll101.Name = "chkPayroll101"
        Me.chkPayroll101.Size = New System.Drawing.Size(150, 20)
        Me.chkPayroll101.Text = "Payroll 101"
        Me.chkPayroll111.Location = New System.Drawing.Point(160, 695)
        Me.chkPayroll111.Name = "chkPayroll111"
        Me.chkPayroll111.Size = New System.Drawing.Size(150, 20)
        Me.chkPayroll111.Text = "Payroll 111"
        Me.chkPayroll121.Location = New System.Drawing.Point(316, 695)
        Me.chkPayroll121.Name = "chkPayroll121"
        Me.chkPayroll121.Size = New System.Drawing.Size(150, 20)
        Me.chkPayroll121.Text = "Payroll 121"
        Me.Label621.Location = New System.Drawing.Point(472, 695)
        Me.Label621.Name = "Label621"
        Me.Label621.Size = New System.Drawing.Size(150, 20)
        Me.chkPayroll071.Location = New System.Drawing.Point(628, 695)
        Me.chkPayroll071.Name = "chkPayroll071"
        Me.chkPayroll071.Size = New System.Drawing.Size(150, 20)
        Me.chkPayroll071.Text = "Payroll 071"
        Me.Label622.Location = New System.Drawing.Point(4, 720)
        Me.Label622.Name = "Label622"
        Me.Label622.Size = New System.Drawing.Size(150, 20)
        Me.chkPayroll082.Location = New System.Drawing.Point(628, 445)
        Me.chkPayroll082.Name = "chkPayroll082"
        Me.chkPayroll082.Size = New System.Drawing.Size(150, 20)
        Me.chkPayroll082.Text = "Payroll 082"
        Me.chkPayroll092.Location = New System.Drawing.Point(4, 470)
        Me.chkPayroll092.Name = "chkPayroll092"
        Me.chkPayroll092.Size = New System.Drawing.Size(150, 20)
        Me.chkPayroll092.Text = "Payroll 092"
        Me.chkPayroll102.Location = New System.Drawing.Point(160, 470)
        Me.chkPayroll102.Name = "chkPayroll102"
        Me.chkPayroll102.Size = New System.Drawing.Size(150, 20)
        Me.chkPayroll102.Text = "Payroll 102"
        Me.chkPayroll112.Location = New System.Drawing.Point(316, 470)
        Me.chkPayroll112.Name = "chkPayroll112"
        Me.chkPayroll112.Size = New System.Drawing.Size(150, 20)
        Me.chkPayroll112.Text = "Payroll 112"
        Me.chkPayroll122.Location = New System.Drawing.Point(472, 470)
        Me.chkPayroll122.Name = "chkPayroll122"
        Me.chkPayroll122.Size = New System.Drawing.Size(150, 20)
        Me.chkPayroll122.Text = "Payroll 122"
        Me.Label624.Location = New System.Drawing.Point(160, 720)
        Me.Label624.Name = "Label624"
        Me.Label624.Size = New System.Drawing.Size(150, 20)
        Me.chkPayroll072.Location = New System.Drawing.Point(628, 470)
        Me.chkPayroll072.Name = "chkPayroll072"
        Me.chkPayroll072.Size = New System.Drawing.Size(150, 20)
        Me.chkPayroll072.Text = "Payroll 072"
        Me.chkPayroll022.Location = New System.Drawing.Point(4, 495)
        Me.chkPayroll022.Name = "chkPayroll022"
        Me.chkPayroll022.Size = New System.Drawing.Size(150, 20)
        Me.chkPayroll022.Text = "Payroll 022"
        Me.chkPayroll032.Location = New System.Drawing.Point(160, 495)
        Me.chkPayroll032.Name = "chkPayroll032"
        Me.chkPayroll032.Size = New System.Drawing.Size(150, 20)
        Me.chkPayroll032.Text = "Payroll 032"
        Me.chkPayroll042.Location = New System.Drawing.Point(316, 495)
        Me.chkPayroll042.Name = "chkPayroll042"
        Me.chkPayroll042.Size = New System.Drawing.Size(150, 20)
        Me.chkPayroll042.Text = "Payroll 042"
        Me.chkPayroll052.Location = New System.Drawing.Point(472, 495)
        Me.chkPayroll052.Name = "chkPayroll052"
        Me.chkPayroll052.Size = New System.Drawing.Size(150, 20)
        Me.chkPayroll052.Text = "Payroll 052"
        Me.chkPayroll062.Location = New System.Drawing.Point(628, 495)
        Me.chkPayroll062.Name = "chkPayroll062"
        Me.chkPayroll062.Size = New System.Drawing.Size(150, 20)
        Me.chkPayroll062.Text = "Payroll 062"
        Me.lbl623.Location = New System.Drawing.Point(316, 720)
        Me.lbl623.Name = "lbl623"
        Me.lbl623.Size = New System.Drawing.Size(150, 20)
        Me.chkPayroll012.Location = New System.Drawing.Point(4, 520)
        Me.chkPayroll012.Name = "chkPayroll012"
        Me.chkPayroll012.Size = New System.Drawing.Size(150, 20)
        Me.chkPayroll012.Text = "Payroll 012"
        Me.txtPayrollPrint121.Location = New System.Drawing.Point(472, 720)
        Me.txtPayrollPrint121.Name = "txtPayrollPrint121"
        Me.txtPayrollPrint121.Size = New System.Drawing.Size(150, 20)
        Me.txtPayrollDue061.Location = New System.Drawing.Point(628, 720)
        Me.txtPayrollDue061.Name = "txtPayrollDue061"
        Me.txtPayrollDue061.Size = New System.Drawing.Size(150, 20)
        Me.txtPayrollPrint061.Location = New System.Drawing.Point(4, 745)
        Me.txtPayrollPrint061.Name = "txtPayrollPrint061"
        Me.txtPayrollPrint061.Size = New System.Drawing.Size(150, 20)
        Me.txtPayrollDue051.Location = New System.Drawing.Point(160, 745)
        Me.txtPayrollDue051.Name = "txtPayrollDue051"
        Me.txtPayrollDue051.Size = New System.Drawing.Size(150, 20)
        Me.txtPayrollPrint051.Location = New System.Drawing.Point(316, 745)
        Me.txtPayrollPrint051.Name = "txtPayrollPrint051"
        Me.txtPayrollPrint051.Size = New System.Drawing.Size(150, 20)
        Me.txtPayrollDue041.Location = New System.Drawing.Point(472, 745)
        Me.txtPayrollDue041.Name = "txtPayrollDue041"
        Me.txtPayrollDue041.Size = New System.Drawing.Size(150, 20)
        Me.txtPayrollPrint041.Location = New System.Drawing.Point(628, 745)
        Me.txtPayrollPrint041.Name = "txtPayrollPrint041"
        Me.txtPayrollPrint041.Size = New System.Drawing.Size(150, 20)
        Me.txtPayrollPrint031.Location = New System.Drawing.Point(4, 770)
        Me.txtPayrollPrint031.Name = "txtPayrollPrint031"
        Me.txtPayrollPrint031.Size = New System.Drawing.Size(150, 20)
        Me.txtPayrollDue101.Location = New System.Drawing.Point(160, 770)
        Me.txtPayrollDue101.Name = "txtPayrollDue101"
        Me.txtPayrollDue101.Size = New System.Drawing.Size(150, 20)
        Me.txtPayrollPrint091.Location = New System.Drawing.Point(316, 770)
        Me.txtPayrollPrint091.Name = "txtPayrollPrint091"
        Me.txtPayrollPrint091.Size = New System.Drawing.Size(150, 20)
        Me.txtPayrollPrint101.Location = New System.Drawing.Point(472, 770)
        Me.txtPayrollPrint101.Name = "txtPayrollPrint101"
        Me.txtPayrollPrint101.Size = New System.Drawing.Size(150, 20)
        Me.txtPayrollDue031.Location = New System.Drawing.Point(628, 770)
        Me.txtPayrollDue031.Name = "txtPayrollDue031"
        Me.txtPayrollDue031.Size = New System.Drawing.Size(150, 20)
        Me.txtPayrollDue021.Location = New System.Drawing.Point(4, 795)
        Me.txtPayrollDue021.Name = "txtPayrollDue021"
        Me.txtPayrollDue021.Size = New System.Drawing.Size(150, 20)
        Me.txtPayrollPrint021.Location = New System.Drawing.Point(160, 795)
        Me.txtPayrollPrint021.Name = "txtPayrollPrint021"
        Me.txtPayrollPrint021.Size = New System.Drawing.Size(150, 20)
        Me.txtPayrollDue011.Location = New System.Drawing.Point(316, 795)
        Me.txtPayrollDue011.Name = "txtPayrollDue011"
        Me.txtPayrollDue011.Size = New System.Drawing.Size(150, 20)
        Me.txtPayrollPrint011.Location = New System.Drawing.Point(472, 795)
        Me.txtPayrollPrint011.Name = "txtPayrollPrint011"
        Me.txtPayrollPrint011.Size = New System.Drawing.Size(150, 20)
        Me.txtPayrollDue121.Location = New System.Drawing.Point(628, 795)
        Me.txtPayrollDue121.Name = "txtPayrollDue121"
        Me.txtPayrollDue121.Size = New System.Drawing.Size(150, 20)
        Me.txtPayrollDue111.Location = New System.Drawing.Point(4, 820)
        Me.txtPayrollDue111.Name = "txtPayrollDue111"
        Me.txtPayrollDue111.Size = New System.Drawing.Size(150, 20)
        Me.txtPayrollDue071.Location = New System.Drawing.Point(160, 820)
        Me.txtPayrollDue071.Name = "txtPayrollDue071"
        Me.txtPayrollDue071.Size = New System.Drawing.Size(150, 20)
        Me.txtPayrollPrint071.Location = New System.Drawing.Point(316, 820)
        Me.txtPayrollPrint071.Name = "txtPayrollPrint071"
        Me.txtPayrollPrint071.Size = New System.Drawing.Size(150, 20)
        Me.txtPayrollDue081.Location = New System.Drawing.Point(472, 820)
        Me.txtPayrollDue081.Name = "txtPayrollDue081"
        Me.txtPayrollDue081.Size = New System.Drawing.Size(150, 20)
        Me.txtPayrollPrint081.Location = New System.Drawing.Point(628, 820)
        Me.txtPayrollPrint081.Name = "txtPayrollPrint081"
        Me.txtPayrollPrint081.Size = New System.Drawing.Size(150, 20)
        Me.txtPayrollDue091.Location = New System.Drawing.Point(4, 845)
        Me.txtPayrollDue091.Name = "txtPayrollDue091"
        Me.txtPayrollDue091.Size = New System.Drawing.Size(150, 20)
        Me.txtPayrollPrint111.Location = New System.Drawing.Point(160, 845)
        Me.txtPayrollPrint111.Name = "txtPayrollPrint111"
        Me.txtPayrollPrint111.Size = New System.Drawing.Size(150, 20)
        Me.txtPayrollPrint092.Location = New System.Drawing.Point(160, 520)
        Me.txtPayrollPrint092.Name = "txtPayrollPrint092"
        Me.txtPayrollPrint092.Size = New System.Drawing.Size(150, 20)
        Me.txtPayrollDue092.Location = New System.Drawing.Point(316, 520)
        Me.txtPayrollDue092.Name = "txtPayrollDue092"
        Me.txtPayrollDue092.Size = New System.Drawing.Size(150, 20)
        Me.txtPayrollPrint082.Location = New System.Drawing.Point(472, 520)
        Me.txtPayrollPrint082.Name = "txtPayrollPrint082"
        Me.txtPayrollPrint082.Size = New System.Drawing.Size(150, 20)
        Me.txtPayrollDue082.Location = New System.Drawing.Point(628, 520)
        Me.txtPayrollDue082.Name = "txtPayrollDue082"
        Me.txtPayrollDue082.Size = New System.Drawing.Size(150, 20)
        Me.txtPayrollPrint072.Location = New System.Drawing.Point(4, 545)
        Me.txtPayrollPrint072.Name = "txtPayrollPrint072"
        Me.txtPayrollPrint072.Size = New System.Drawing.Size(150, 20)
        Me.txtPayrollDue072.Location = New System.Drawing.Point(160, 545)
        Me.txtPayrollDue072.Name = "txtPayrollDue072"
        Me.txtPayrollDue072.Size = New System.Drawing.Size(150, 20)
        Me.txtPayrollPrint032.Location = New System.Drawing.Point(316, 545)
        Me.txtPayrollPrint032.Name = "txtPayrollPrint032"
        Me.txtPayrollPrint032.Size = New System.Drawing.Size(150, 20)
        Me.txtPayrollDue032.Location = New System.Drawing.Point(472, 545)
        Me.txtPayrollDue032.Name = "txtPayrollDue032"
        Me.txtPayrollDue032.Size = New System.Drawing.Size(150, 20)
        Me.txtPayrollPrint022.Location = New System.Drawing.Point(628, 545)
        Me.txtPayrollPrint022.Name = "txtPayrollPrint022"
        Me.txtPayrollPrint022.Size = New System.Drawing.Size(150, 20)
        Me.txtPayrollDue022.Location = New System.Drawing.Point(4, 570)
        Me.txtPayrollDue022.Name = "txtPayrollDue022"
        Me.txtPayrollDue022.Size = New System.Drawing.Size(150, 20)
        Me.txtPayrollDue012.Location = New System.Drawing.Point(160, 570)
        Me.txtPayrollDue012.Name = "txtPayrollDue012"
        Me.txtPayrollDue012.Size = New System.Drawing.Size(150, 20)
        Me.txtPayrollPrint012.Location = New System.Drawing.Point(316, 570)
        Me.txtPayrollPrint012.Name = "txtPayrollPrint012"
        Me.txtPayrollPrint012.Size = New System.Drawing.Size(150, 20)
        Me.txtPayrollPrint062.Location = New System.Drawing.Point(472, 570)
        Me.txtPayrollPrint062.Name = "txtPayrollPrint062"
        Me.txtPayrollPrint062.Size = New System.Drawing.Size(150, 20)
        Me.txtPayrollDue062.Location = New System.Drawing.Point(628, 570)
        Me.txtPayrollDue062.Name = "txtPayrollDue062"
        Me.txtPayrollDue062.Size = New System.Drawing.Size(150, 20)
        Me.txtPayrollPrint052.Location = New System.Drawing.Point(4, 595)
        Me.txtPayrollPrint052.Name = "txtPayrollPrint052"
        Me.txtPayrollPrint052.Size = New System.Drawing.Size(150, 20)
        Me.txtPayrollDue052.Location = New System.Drawing.Point(160, 595)
        Me.txtPayrollDue052.Name = "txtPayrollDue052"
        Me.txtPayrollDue052.Size = New System.Drawing.Size(150, 20)
        Me.txtPayrollPrint042.Location = New System.Drawing.Point(316, 595)
        Me.txtPayrollPrint042.Name = "txtPayrollPrint042"
        Me.txtPayrollPrint042.Size = New System.Drawing.Size(150, 20)
        Me.txtPayrollDue042.Location = New System.Drawing.Point(472, 595)
        Me.txtPayrollDue042.Name = "txtPayrollDue042"
        Me.txtPayrollDue042.Size = New System.Drawing.Size(150, 20)
        Me.txtPayrollPrint122.Location = New System.Drawing.Point(628, 595)
        Me.txtPayrollPrint122.Name = "txtPayrollPrint122"
        Me.txtPayrollPrint122.Size = New System.Drawing.Size(150, 20)
        Me.txtPayrollDue122.Location = New System.Drawing.Point(4, 620)
        Me.txtPayrollDue122.Name = "txtPayrollDue122"
        Me.txtPayrollDue122.Size = New System.Drawing.Size(150, 20)
        Me.txtPayrollPrint112.Location = New System.Drawing.Point(160, 620)
        Me.txtPayrollPrint112.Name = "txtPayrollPrint112"
        Me.txtPayrollPrint112.Size = New System.Drawing.Size(150, 20)
        Me.txtPayrollDue112.Location = New System.Drawing.Point(316, 620)
        Me.txtPayrollDue112.Name = "txtPayrollDue112"
        Me.txtPayrollDue112.Size = New System.Drawing.Size(150, 20)
        Me.txtPayrollPrint102.Location = New System.Drawing.Point(472, 620)
        Me.txtPayrollPrint102.Name = "txtPayrollPrint102"
        Me.txtPayrollPrint102.Size = New System.Drawing.Size(150, 20)
        Me.txtPayrollDue102.Location = New System.Drawing.Point(628, 620)
        Me.txtPayrollDue102.Name = "txtPayrollDue102"
        Me.txtPayrollDue102.Size = New System.Drawing.Size(150, 20)
        Me.txtLastDueDate1.Location = New System.Drawing.Point(316, 845)
        Me.txtLastDueDate1.Name = "txtLastDueDate1"
        Me.txtLastDueDate1.Size = New System.Drawing.Size(150, 20)
        Me.lbl625.Location = New System.Drawing.Point(472, 845)
        Me.lbl625.Name = "lbl625"
        Me.lbl625.Size = New System.Drawing.Size(150, 20)
        Me.txtLastDueDate2.Location = New System.Drawing.Point(4, 645)
        Me.txtLastDueDate2.Name = "txtLastDueDate2"
        Me.txtLastDueDate2.Size = New System.Drawing.Size(150, 20)
        Me.lbl626.Location = New System.Drawing.Point(628, 845)
        Me.lbl626.Name = "lbl626"
        Me.lbl626.Size = New System.Drawing.Size(150, 20)
        Me.TabUserDefined.Name = "TabUserDefined"
        Me.TabUserDefined.Text = "User Defined"
        Me.TabUserDefined.AutoScroll = True
        Me.TabUserDefined.Controls.Add(Me.lbl627)
        Me.TabUserDefined.Controls.Add(Me.txtUserDefined2)
        Me.TabUserDefined.Controls.Add(Me.txtUserDefined3)
        Me.TabUserDefined.Controls.Add(Me.txtUserDefined4)
        Me.TabUserDefined.Controls.Add(Me.txtUserDefined5)
        Me.TabUserDefined.Controls.Add(Me.txtUserDefined9)
        Me.TabUserDefined.Controls.Add(Me.txtUserDefined10)
        Me.TabUserDefined.Controls.Add(Me.txtUserDefined11)
        Me.TabUserDefined.Controls.Add(Me.txtUserDefined12)
        Me.TabUserDefined.Controls.Add(Me.txtUserDefined13)
        Me.TabUserDefined.Controls.Add(Me.txtUserDefined6)
        Me.TabUserDefined.Controls.Add(Me.txtUserDefined14)
        Me.TabUserDefined.Controls.Add(Me.txtUserDefined1)
        Me.TabUserDefined.Controls.Add(Me.txtUserDefined7)
        Me.TabUserDefined.Controls.Add(Me.txtUserDefined8)
        Me.TabUserDefined.Controls.Add(Me.txtUserDefined15)
        Me.TabUserDefined.Controls.Add(Me.txtUserDefined16)
        Me.TabUserDefined.Controls.Add(Me.lblUserDefined1)
        Me.TabUserDefined.Controls.Add(Me.lblUserDefined2)
        Me.TabUserDefined.Controls.Add(Me.lblUserDefined3)
        Me.TabUserDefined.Controls.Add(Me.lblUserDefined4)
        Me.TabUserDefined.Controls.Add(Me.lblUserDefined5)
        Me.TabUserDefined.Controls.Add(Me.lblUserDefined6)
        Me.TabUserDefined.Controls.Add(Me.lblUserDefined7)
        Me.TabUserDefined.Controls.Add(Me.lblUserDefined8)
        Me.TabUserDefined.Controls.Add(Me.lblUserDefined9)
        Me.TabUserDefined.Controls.Add(Me.lblUserDefined10)
        Me.TabUserDefined.Controls.Add(Me.lblUserDefined16)
        Me.TabUserDefined.Controls.Add(Me.lblUserDefined11)
        Me.TabUserDefined.Controls.Add(Me.lblUserDefined15)
        Me.TabUserDefined.Controls.Add(Me.lblUserDefined13)
        Me.TabUserDefined.Controls.Add(Me.lblUserDefined14)
        Me.TabUserDefined.Controls.Add(Me.lblUserDefined12)
        Me.TabUserDefined.Controls.Add(Me.lbl628)
        Me.TabUserDefined.Controls.Add(Me.lblUserDefined30)
        Me.TabUserDefined.Controls.Add(Me.txtUserDefined30)
        Me.TabUserDefined.Controls.Add(Me.lblUserDefined17)
        Me.TabUserDefined.Controls.Add(Me.lblUserDefined18)
        Me.TabUserDefined.Controls.Add(Me.lblUserDefined19)
        Me.TabUserDefined.Controls.Add(Me.lblUserDefined20)
        Me.TabUserDefined.Controls.Add(Me.lblUserDefined21)
        Me.TabUserDefined.Controls.Add(Me.lblUserDefined22)
        Me.TabUserDefined.Controls.Add(Me.lblUserDefined23)
        Me.TabUserDefined.Controls.Add(Me.lblUserDefined24)
        Me.TabUserDefined.Controls.Add(Me.lblUserDefined25)
        Me.TabUserDefined.Controls.Add(Me.lblUserDefined29)
        Me.TabUserDefined.Controls.Add(Me.lblUserDefined27)
        Me.TabUserDefined.Controls.Add(Me.lblUserDefined28)
        Me.TabUserDefined.Controls.Add(Me.lblUserDefined26)
        Me.TabUserDefined.Controls.Add(Me.txtUserDefined21)
        Me.TabUserDefined.Controls.Add(Me.txtUserDefined22)
        Me.TabUserDefined.Controls.Add(Me.txtUserDefined29)
        Me.TabUserDefined.Controls.Add(Me.txtUserDefined17)
        Me.TabUserDefined.Controls.Add(Me.txtUserDefined18)
        Me.TabUserDefined.Controls.Add(Me.txtUserDefined19)
        Me.TabUserDefined.Controls.Add(Me.txtUserDefined23)
        Me.TabUserDefined.Controls.Add(Me.txtUserDefined24)
        Me.TabUserDefined.Controls.Add(Me.txtUserDefined25)
        Me.TabUserDefined.Controls.Add(Me.txtUserDefined26)
        Me.TabUserDefined.Controls.Add(Me.txtUserDefined27)
        Me.TabUserDefined.Controls.Add(Me.txtUserDefined20)
        Me.TabUserDefined.Controls.Add(Me.txtUserDefined28)
        Me.TabUserDefined.Controls.Add(Me.PickerDefined1)
        Me.TabUserDefined.Controls.Add(Me.PickerDefined2)
        Me.TabUserDefined.Controls.Add(Me.PickerDefined3)
        Me.TabUserDefined.Controls.Add(Me.PickerDefined4)
        Me.TabUserDefined.Controls.Add(Me.PickerDefined5)
        Me.TabUserDefined.Controls.Add(Me.PickerDefined6)
        Me.TabUserDefined.Controls.Add(Me.PickerDefined7)
        Me.TabUserDefined.Controls.Add(Me.PickerDefined8)
        Me.TabUserDefined.Controls.Add(Me.PickerDefined9)
        Me.TabUserDefined.Controls.Add(Me.PickerDefined10)
        Me.TabUserDefined.Controls.Add(Me.PickerDefined11)
        Me.TabUserDefined.Controls.Add(Me.PickerDefined12)
        Me.TabUserDefined.Controls.Add(Me.PickerDefined13)
        Me.TabUserDefined.Controls.Add(Me.PickerDefined14)
        Me.TabUserDefined.Controls.Add(Me.PickerDefined15)
        Me.TabUserDefined.Controls.Add(Me.PickerDefined30)
        Me.TabUserDefined.Controls.Add(Me.PickerDefined29)
        Me.TabUserDefined.Controls.Add(Me.PickerDefined28)
        Me.TabUserDefined.Controls.Add(Me.PickerDefined27)
        Me.TabUserDefined.Controls.Add(Me.PickerDefined26)
        Me.TabUserDefined.Controls.Add(Me.PickerDefined25)
        Me.TabUserDefined.Controls.Add(Me.PickerDefined24)
        Me.TabUserDefined.Controls.Add(Me.PickerDefined23)
        Me.TabUserDefined.Controls.Add(Me.PickerDefined22)
        Me.TabUserDefined.Controls.Add(Me.PickerDefined21)
        Me.TabUserDefined.Controls.Add(Me.PickerDefined20)
        Me.TabUserDefined.Controls.Add(Me.PickerDefined19)
        Me.TabUserDefined.Controls.Add(Me.PickerDefined18)
        Me.TabUserDefined.Controls.Add(Me.PickerDefined17)
        Me.TabUserDefined.Controls.Add(Me.PickerDefined16)
        Me.lbl627.Location = New System.Drawing.Point(4, 4)
        Me.lbl627.Name = "lbl627"
        Me.lbl627.Size = New System.Drawing.Size(150, 20)
        Me.lbl627.Text = "User Defined 2"
        Me.txtUserDefined2.Location = New System.Drawing.Point(160, 4)
        Me.txtUserDefined2.Name = "txtUserDefined2"
        Me.txtUserDefined2.Size = New System.Drawing.Size(150, 20)
        Me.txtUserDefined3.Location = New System.Drawing.Point(316, 4)
        Me.txtUserDefined3.Name = "txtUserDefined3"
        Me.txtUserDefined3.Size = New System.Drawing.Size(150, 20)
        Me.txtUserDefined4.Location = New System.Drawing.Point(472, 4)
        Me.txtUserDefined4.Name = "txtUserDefined4"
        Me.txtUserDefined4.Size = New System.Drawing.Size(150, 20)
        Me.txtUserDefined5.Location = New System.Drawing.Point(628, 4)
        Me.txtUserDefined5.Name = "txtUserDefined5"
        Me.txtUserDefined5.Size = New System.Drawing.Size(150, 20)
        Me.txtUserDefined9.Location = New System.Drawing.Point(784, 4)
        Me.txtUserDefined9.Name = "txtUserDefined9"
        Me.txtUserDefined9.Size = New System.Drawing.Size(150, 20)
        Me.txtUserDefined10.Location = New System.Drawing.Point(4, 29)
        Me.txtUserDefined10.Name = "txtUserDefined10"
        Me.txtUserDefined10.Size = New System.Drawing.Size(150, 20)
        Me.txtUserDefined11.Location = New System.Drawing.Point(160, 29)
        Me.txtUserDefined11.Name = "txtUserDefined11"
        Me.txtUserDefined11.Size = New System.Drawing.Size(150, 20)
        Me.txtUserDefined12.Location = New System.Drawing.Point(316, 29)
        Me.txtUserDefined12.Name = "txtUserDefined12"
        Me.txtUserDefined12.Size = New System.Drawing.Size(150, 20)
        Me.txtUserDefined13.Location = New System.Drawing.Point(472, 29)
        Me.txtUserDefined13.Name = "txtUserDefined13"
        Me.txtUserDefined13.Size = New System.Drawing.Size(150, 20)
        Me.txtUserDefined6.Location = New System.Drawing.Point(628, 29)
        Me.txtUserDefined6.Name = "txtUserDefined6"
        Me.txtUserDefined6.Size = New System.Drawing.Size(150, 20)
        Me.txtUserDefined14.Location = New System.Drawing.Point(784, 29)
        Me.txtUserDefined14.Name = "txtUserDefined14"
        Me.txtUserDefined14.Size = New System.Drawing.Size(150, 20)
        Me.txtUserDefined1.Location = New System.Drawing.Point(4, 54)
        Me.txtUserDefined1.Name = "txtUserDefined1"
        Me.txtUserDefined1.Size = New System.Drawing.Size(150, 20)
        Me.txtUserDefined7.Location = New System.Drawing.Point(160, 54)
        Me.txtUserDefined7.Name = "txtUserDefined7"
        Me.txtUserDefined7.Size = New System.Drawing.Size(150, 20)
        Me.txtUserDefined8.Location = New System.Drawing.Point(316, 54)
        Me.txtUserDefined8.Name = "txtUserDefined8"
        Me.txtUserDefined8.Size = New System.Drawing.Size(150, 20)
        Me.txtUserDefined15.Location = New System.Drawing.Point(472, 54)
        Me.txtUserDefined15.Name = "txtUserDefined15"
        Me.txtUserDefined15.Size = New System.Drawing.Size(150, 20)
        Me.txtUserDefined16.Location = New System.Drawing.Point(628, 54)
        Me.txtUserDefined16.Name = "txtUserDefined16"
        Me.txtUserDefined16.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefined1.Location = New System.Drawing.Point(784, 54)
        Me.lblUserDefined1.Name = "lblUserDefined1"
        Me.lblUserDefined1.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefined1.Text = "User Defined 1"
        Me.lblUserDefined2.Location = New System.Drawing.Point(4, 79)
        Me.lblUserDefined2.Name = "lblUserDefined2"
        Me.lblUserDefined2.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefined2.Text = "User Defined 2"
        Me.lblUserDefined3.Location = New System.Drawing.Point(160, 79)
        Me.lblUserDefined3.Name = "lblUserDefined3"
        Me.lblUserDefined3.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefined3.Text = "User Defined 3"
        Me.lblUserDefined4.Location = New System.Drawing.Point(316, 79)
        Me.lblUserDefined4.Name = "lblUserDefined4"
        Me.lblUserDefined4.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefined4.Text = "User Defined 4"
        Me.lblUserDefined5.Location = New System.Drawing.Point(472, 79)
        Me.lblUserDefined5.Name = "lblUserDefined5"
        Me.lblUserDefined5.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefined5.Text = "User Defined 5"
        Me.lblUserDefined6.Location = New System.Drawing.Point(628, 79)
        Me.lblUserDefined6.Name = "lblUserDefined6"
        Me.lblUserDefined6.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefined6.Text = "User Defined 6"
        Me.lblUserDefined7.Location = New System.Drawing.Point(784, 79)
        Me.lblUserDefined7.Name = "lblUserDefined7"
        Me.lblUserDefined7.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefined7.Text = "User Defined 7"
        Me.lblUserDefined8.Location = New System.Drawing.Point(4, 104)
        Me.lblUserDefined8.Name = "lblUserDefined8"
        Me.lblUserDefined8.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefined8.Text = "User Defined 8"
        Me.lblUserDefined9.Location = New System.Drawing.Point(160, 104)
        Me.lblUserDefined9.Name = "lblUserDefined9"
        Me.lblUserDefined9.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefined9.Text = "User Defined 9"
        Me.lblUserDefined10.Location = New System.Drawing.Point(316, 104)
        Me.lblUserDefined10.Name = "lblUserDefined10"
        Me.lblUserDefined10.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefined10.Text = "User Defined 10"
        Me.lblUserDefined16.Location = New System.Drawing.Point(472, 104)
        Me.lblUserDefined16.Name = "lblUserDefined16"
        Me.lblUserDefined16.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefined16.Text = "User Defined 16"
        Me.lblUserDefined11.Location = New System.Drawing.Point(628, 104)
        Me.lblUserDefined11.Name = "lblUserDefined11"
        Me.lblUserDefined11.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefined11.Text = "User Defined 11"
        Me.lblUserDefined15.Location = New System.Drawing.Point(784, 104)
        Me.lblUserDefined15.Name = "lblUserDefined15"
        Me.lblUserDefined15.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefined15.Text = "User Defined 15"
        Me.lblUserDefined13.Location = New System.Drawing.Point(4, 129)
        Me.lblUserDefined13.Name = "lblUserDefined13"
        Me.lblUserDefined13.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefined13.Text = "User Defined 13"
        Me.lblUserDefined14.Location = New System.Drawing.Point(160, 129)
        Me.lblUserDefined14.Name = "lblUserDefined14"
        Me.lblUserDefined14.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefined14.Text = "User Defined 14"
        Me.lblUserDefined12.Location = New System.Drawing.Point(316, 129)
        Me.lblUserDefined12.Name = "lblUserDefined12"
        Me.lblUserDefined12.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefined12.Text = "User Defined 12"
        Me.lbl628.Location = New System.Drawing.Point(472, 129)
        Me.lbl628.Name = "lbl628"
        Me.lbl628.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefined30.Location = New System.Drawing.Point(628, 129)
        Me.lblUserDefined30.Name = "lblUserDefined30"
        Me.lblUserDefined30.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefined30.Text = "User Defined 30"
        Me.txtUserDefined30.Location = New System.Drawing.Point(784, 129)
        Me.txtUserDefined30.Name = "txtUserDefined30"
        Me.txtUserDefined30.Size = New System.Drawing.Size(150, 20)
        Me.txtUserDefined30.Enabled = False
        Me.lblUserDefined17.Location = New System.Drawing.Point(4, 154)
        Me.lblUserDefined17.Name = "lblUserDefined17"
        Me.lblUserDefined17.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefined17.Text = "User Defined 17"
        Me.lblUserDefined18.Location = New System.Drawing.Point(160, 154)
        Me.lblUserDefined18.Name = "lblUserDefined18"
        Me.lblUserDefined18.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefined18.Text = "User Defined 18"
        Me.lblUserDefined19.Location = New System.Drawing.Point(316, 154)
        Me.lblUserDefined19.Name = "lblUserDefined19"
        Me.lblUserDefined19.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefined19.Text = "User Defined 19"
        Me.lblUserDefined20.Location = New System.Drawing.Point(472, 154)
        Me.lblUserDefined20.Name = "lblUserDefined20"
        Me.lblUserDefined20.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefined20.Text = "User Defined 20"
        Me.lblUserDefined21.Location = New System.Drawing.Point(628, 154)
        Me.lblUserDefined21.Name = "lblUserDefined21"
        Me.lblUserDefined21.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefined21.Text = "User Defined 21"
        Me.lblUserDefined22.Location = New System.Drawing.Point(784, 154)
        Me.lblUserDefined22.Name = "lblUserDefined22"
        Me.lblUserDefined22.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefined22.Text = "User Defined 22"
        Me.lblUserDefined23.Location = New System.Drawing.Point(4, 179)
        Me.lblUserDefined23.Name = "lblUserDefined23"
        Me.lblUserDefined23.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefined23.Text = "User Defined 23"
        Me.lblUserDefined24.Location = New System.Drawing.Point(160, 179)
        Me.lblUserDefined24.Name = "lblUserDefined24"
        Me.lblUserDefined24.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefined24.Text = "User Defined 24"
        Me.lblUserDefined25.Location = New System.Drawing.Point(316, 179)
        Me.lblUserDefined25.Name = "lblUserDefined25"
        Me.lblUserDefined25.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefined25.Text = "User Defined 25"
        Me.lblUserDefined29.Location = New System.Drawing.Point(472, 179)
        Me.lblUserDefined29.Name = "lblUserDefined29"
        Me.lblUserDefined29.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefined29.Text = "User Defined 29"
        Me.lblUserDefined27.Location = New System.Drawing.Point(628, 179)
        Me.lblUserDefined27.Name = "lblUserDefined27"
        Me.lblUserDefined27.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefined27.Text = "User Defined 27"
        Me.lblUserDefined28.Location = New System.Drawing.Point(784, 179)
        Me.lblUserDefined28.Name = "lblUserDefined28"
        Me.lblUserDefined28.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefined28.Text = "User Defined 28"
        Me.lblUserDefined26.Location = New System.Drawing.Point(4, 204)
        Me.lblUserDefined26.Name = "lblUserDefined26"
        Me.lblUserDefined26.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefined26.Text = "User Defined 26"
        Me.txtUserDefined21.Location = New System.Drawing.Point(160, 204)
        Me.txtUserDefined21.Name = "txtUserDefined21"
        Me.txtUserDefined21.Size = New System.Drawing.Size(150, 20)
        Me.txtUserDefined22.Location = New System.Drawing.Point(316, 204)
        Me.txtUserDefined22.Name = "txtUserDefined22"
        Me.txtUserDefined22.Size = New System.Drawing.Size(150, 20)
        Me.txtUserDefined29.Location = New System.Drawing.Point(472, 204)
        Me.txtUserDefined29.Name = "txtUserDefined29"
        Me.txtUserDefined29.Size = New System.Drawing.Size(150, 20)
        Me.txtUserDefined29.Enabled = False
        Me.txtUserDefined17.Location = New System.Drawing.Point(628, 204)
        Me.txtUserDefined17.Name = "txtUserDefined17"
        Me.txtUserDefined17.Size = New System.Drawing.Size(150, 20)
        Me.txtUserDefined18.Location = New System.Drawing.Point(784, 204)
        Me.txtUserDefined18.Name = "txtUserDefined18"
        Me.txtUserDefined18.Size = New System.Drawing.Size(150, 20)
        Me.txtUserDefined19.Location = New System.Drawing.Point(4, 229)
        Me.txtUserDefined19.Name = "txtUserDefined19"
        Me.txtUserDefined19.Size = New System.Drawing.Size(150, 20)
        Me.txtUserDefined23.Location = New System.Drawing.Point(160, 229)
        Me.txtUserDefined23.Name = "txtUserDefined23"
        Me.txtUserDefined23.Size = New System.Drawing.Size(150, 20)
        Me.txtUserDefined24.Location = New System.Drawing.Point(316, 229)
        Me.txtUserDefined24.Name = "txtUserDefined24"
        Me.txtUserDefined24.Size = New System.Drawing.Size(150, 20)
        Me.txtUserDefined25.Location = New System.Drawing.Point(472, 229)
        Me.txtUserDefined25.Name = "txtUserDefined25"
        Me.txtUserDefined25.Size = New System.Drawing.Size(150, 20)
        Me.txtUserDefined26.Location = New System.Drawing.Point(628, 229)
        Me.txtUserDefined26.Name = "txtUserDefined26"
        Me.txtUserDefined26.Size = New System.Drawing.Size(150, 20)
        Me.txtUserDefined27.Location = New System.Drawing.Point(784, 229)
        Me.txtUserDefined27.Name = "txtUserDefined27"
        Me.txtUserDefined27.Size = New System.Drawing.Size(150, 20)
        Me.txtUserDefined27.Enabled = False
        Me.txtUserDefined20.Location = New System.Drawing.Point(4, 254)
        Me.txtUserDefined20.Name = "txtUserDefined20"
        Me.txtUserDefined20.Size = New System.Drawing.Size(150, 20)
        Me.txtUserDefined28.Location = New System.Drawing.Point(160, 254)
        Me.txtUserDefined28.Name = "txtUserDefined28"
        Me.txtUserDefined28.Size = New System.Drawing.Size(150, 20)
        Me.txtUserDefined28.Enabled = False
        Me.Label629.Location = New System.Drawing.Point(656, 157)
        Me.Label629.Name = "Label629"
        Me.Label629.Size = New System.Drawing.Size(150, 20)
        Me.Label630.Location = New System.Drawing.Point(812, 157)
        Me.Label630.Name = "Label630"
        Me.Label630.Size = New System.Drawing.Size(150, 20)
        Me.Label633.Location = New System.Drawing.Point(4, 185)
        Me.Label633.Name = "Label633"
        Me.Label633.Size = New System.Drawing.Size(150, 20)
        Me.Label632.Location = New System.Drawing.Point(160, 185)
        Me.Label632.Name = "Label632"
        Me.Label632.Size = New System.Drawing.Size(150, 20)
        Me.Label631.Location = New System.Drawing.Point(316, 185)
        Me.Label631.Name = "Label631"
        Me.Label631.Size = New System.Drawing.Size(150, 20)
        Me.Label631.Text = "Def 1Address"
        Me.cboDef1Address.Location = New System.Drawing.Point(472, 185)
        Me.cboDef1Address.Name = "cboDef1Address"
        Me.cboDef1Address.Size = New System.Drawing.Size(150, 21)
        Me.cboDef3Address.Location = New System.Drawing.Point(628, 185)
        Me.cboDef3Address.Name = "cboDef3Address"
        Me.cboDef3Address.Size = New System.Drawing.Size(150, 21)
        Me.cboDef2Address.Location = New System.Drawing.Point(784, 185)
        Me.cboDef2Address.Name = "cboDef2Address"
        Me.cboDef2Address.Size = New System.Drawing.Size(150, 21)
        Me.cboPlain2Address.Location = New System.Drawing.Point(4, 211)
        Me.cboPlain2Address.Name = "cboPlain2Address"
        Me.cboPlain2Address.Size = New System.Drawing.Size(150, 21)
        Me.cboPlain1Address.Location = New System.Drawing.Point(160, 211)
        Me.cboPlain1Address.Name = "cboPlain1Address"
        Me.cboPlain1Address.Size = New System.Drawing.Size(150, 21)
        Me.cboPlain3Address.Location = New System.Drawing.Point(316, 211)
        Me.cboPlain3Address.Name = "cboPlain3Address"
        Me.cboPlain3Address.Size = New System.Drawing.Size(150, 21)
        Me.cboPNameLine2.Location = New System.Drawing.Point(472, 211)
        Me.cboPNameLine2.Name = "cboPNameLine2"
        Me.cboPNameLine2.Size = New System.Drawing.Size(150, 21)
        Me.cboPNameLine1.Location = New System.Drawing.Point(628, 211)
        Me.cboPNameLine1.Name = "cboPNameLine1"
        Me.cboPNameLine1.Size = New System.Drawing.Size(150, 21)
        Me.cboDNameLine3.Location = New System.Drawing.Point(784, 211)
        Me.cboDNameLine3.Name = "cboDNameLine3"
        Me.cboDNameLine3.Size = New System.Drawing.Size(150, 21)
        Me.cboDNameLine2.Location = New System.Drawing.Point(4, 237)
        Me.cboDNameLine2.Name = "cboDNameLine2"
        Me.cboDNameLine2.Size = New System.Drawing.Size(150, 21)
        Me.cboDNameLine1.Location = New System.Drawing.Point(160, 237)
        Me.cboDNameLine1.Name = "cboDNameLine1"
        Me.cboDNameLine1.Size = New System.Drawing.Size(150, 21)
        Me.cboPNameLine3.Location = New System.Drawing.Point(316, 237)
        Me.cboPNameLine3.Name = "cboPNameLine3"
        Me.cboPNameLine3.Size = New System.Drawing.Size(150, 21)
        Me.cboDebtorName1.Location = New System.Drawing.Point(4, 723)
        Me.cboDebtorName1.Name = "cboDebtorName1"
        Me.cboDebtorName1.Size = New System.Drawing.Size(150, 21)
        Me.cboDebtorName4.Location = New System.Drawing.Point(160, 723)
        Me.cboDebtorName4.Name = "cboDebtorName4"
        Me.cboDebtorName4.Size = New System.Drawing.Size(150, 21)
        Me.cboDebtorName3.Location = New System.Drawing.Point(316, 723)
        Me.cboDebtorName3.Name = "cboDebtorName3"
        Me.cboDebtorName3.Size = New System.Drawing.Size(150, 21)
        Me.cboDebtorName2.Location = New System.Drawing.Point(472, 723)
        Me.cboDebtorName2.Name = "cboDebtorName2"
        Me.cboDebtorName2.Size = New System.Drawing.Size(150, 21)
        Me.lblOnlineDocName1.Location = New System.Drawing.Point(316, 139)
        Me.lblOnlineDocName1.Name = "lblOnlineDocName1"
        Me.lblOnlineDocName1.Size = New System.Drawing.Size(150, 20)
        Me.lblOnlineDocName1.Text = ""
        Me.cboEmployer1.Location = New System.Drawing.Point(4, 154)
        Me.cboEmployer1.Name = "cboEmployer1"
        Me.cboEmployer1.Size = New System.Drawing.Size(150, 21)
        Me.cboBank21.Location = New System.Drawing.Point(160, 154)
        Me.cboBank21.Name = "cboBank21"
        Me.cboBank21.Size = New System.Drawing.Size(150, 21)
        Me.cboBank11.Location = New System.Drawing.Point(316, 154)
        Me.cboBank11.Name = "cboBank11"
        Me.cboBank11.Size = New System.Drawing.Size(150, 21)
        Me.cboEmployer2.Location = New System.Drawing.Point(160, 54)
        Me.cboEmployer2.Name = "cboEmployer2"
        Me.cboEmployer2.Size = New System.Drawing.Size(150, 21)
        Me.cboBank22.Location = New System.Drawing.Point(316, 54)
        Me.cboBank22.Name = "cboBank22"
        Me.cboBank22.Size = New System.Drawing.Size(150, 21)
        Me.cboBank12.Location = New System.Drawing.Point(472, 54)
        Me.cboBank12.Name = "cboBank12"
        Me.cboBank12.Size = New System.Drawing.Size(150, 21)
        Me.Label564.Location = New System.Drawing.Point(472, 154)
        Me.Label564.Name = "Label564"
        Me.Label564.Size = New System.Drawing.Size(150, 20)
        Me.Label576.Location = New System.Drawing.Point(4, 180)
        Me.Label576.Name = "Label576"
        Me.Label576.Size = New System.Drawing.Size(150, 20)
        Me.Label576.Text = "BANKDATE 21"
        Me.txtBANKDATE21.Location = New System.Drawing.Point(160, 180)
        Me.txtBANKDATE21.Name = "txtBANKDATE21"
        Me.txtBANKDATE21.Size = New System.Drawing.Size(150, 20)
        Me.txtACCOUNT21.Location = New System.Drawing.Point(316, 180)
        Me.txtACCOUNT21.Name = "txtACCOUNT21"
        Me.txtACCOUNT21.Size = New System.Drawing.Size(150, 20)
        Me.txtROUTINGNUMBER21.Location = New System.Drawing.Point(472, 180)
        Me.txtROUTINGNUMBER21.Name = "txtROUTINGNUMBER21"
        Me.txtROUTINGNUMBER21.Size = New System.Drawing.Size(150, 20)
        Me.txtBADDRESS21.Location = New System.Drawing.Point(628, 180)
        Me.txtBADDRESS21.Name = "txtBADDRESS21"
        Me.txtBADDRESS21.Size = New System.Drawing.Size(150, 20)
        Me.txtBANKNAME21.Location = New System.Drawing.Point(4, 205)
        Me.txtBANKNAME21.Name = "txtBANKNAME21"
        Me.txtBANKNAME21.Size = New System.Drawing.Size(150, 20)
        Me.txtBankPhone21.Location = New System.Drawing.Point(160, 205)
        Me.txtBankPhone21.Name = "txtBankPhone21"
        Me.txtBankPhone21.Size = New System.Drawing.Size(150, 20)
        Me.Label577.Location = New System.Drawing.Point(4, 80)
        Me.Label577.Name = "Label577"
        Me.Label577.Size = New System.Drawing.Size(150, 20)
        Me.Label577.Text = "BANKDATE 22"
        Me.txtBANKDATE22.Location = New System.Drawing.Point(160, 80)
        Me.txtBANKDATE22.Name = "txtBANKDATE22"
        Me.txtBANKDATE22.Size = New System.Drawing.Size(150, 20)
        Me.Label610.Location = New System.Drawing.Point(316, 80)
        Me.Label610.Name = "Label610"
        Me.Label610.Size = New System.Drawing.Size(150, 20)
        Me.Label610.Text = "Bank Phone 22"
        Me.txtBankPhone22.Location = New System.Drawing.Point(472, 80)
        Me.txtBankPhone22.Name = "txtBankPhone22"
        Me.txtBankPhone22.Size = New System.Drawing.Size(150, 20)
        Me.txtACCOUNT22.Location = New System.Drawing.Point(628, 80)
        Me.txtACCOUNT22.Name = "txtACCOUNT22"
        Me.txtACCOUNT22.Size = New System.Drawing.Size(150, 20)
        Me.txtROUTINGNUMBER22.Location = New System.Drawing.Point(4, 105)
        Me.txtROUTINGNUMBER22.Name = "txtROUTINGNUMBER22"
        Me.txtROUTINGNUMBER22.Size = New System.Drawing.Size(150, 20)
        Me.txtBADDRESS22.Location = New System.Drawing.Point(160, 105)
        Me.txtBADDRESS22.Name = "txtBADDRESS22"
        Me.txtBADDRESS22.Size = New System.Drawing.Size(150, 20)
        Me.txtBANKNAME22.Location = New System.Drawing.Point(316, 105)
        Me.txtBANKNAME22.Name = "txtBANKNAME22"
        Me.txtBANKNAME22.Size = New System.Drawing.Size(150, 20)
        Me.cmdNewEmployOrBank1.Location = New System.Drawing.Point(316, 205)
        Me.cmdNewEmployOrBank1.Name = "cmdNewEmployOrBank1"
        Me.cmdNewEmployOrBank1.Size = New System.Drawing.Size(164, 23)
        Me.cmdNewEmployOrBank1.Text = "New Employ Or Bank 1"
        Me.cmdNewEmployOrBank2.Location = New System.Drawing.Point(472, 105)
        Me.cmdNewEmployOrBank2.Name = "cmdNewEmployOrBank2"
        Me.cmdNewEmployOrBank2.Size = New System.Drawing.Size(164, 23)
        Me.cmdNewEmployOrBank2.Text = "New Employ Or Bank 2"
        Me.txtEmployID1.Location = New System.Drawing.Point(486, 205)
        Me.txtEmployID1.Name = "txtEmployID1"
        Me.txtEmployID1.Size = New System.Drawing.Size(150, 20)
        Me.txtEmployID2.Location = New System.Drawing.Point(642, 105)
        Me.txtEmployID2.Name = "txtEmployID2"
        Me.txtEmployID2.Size = New System.Drawing.Size(150, 20)
        Me.txtBankID22.Location = New System.Drawing.Point(4, 133)
        Me.txtBankID22.Name = "txtBankID22"
        Me.txtBankID22.Size = New System.Drawing.Size(150, 20)
        Me.txtBankID12.Location = New System.Drawing.Point(160, 133)
        Me.txtBankID12.Name = "txtBankID12"
        Me.txtBankID12.Size = New System.Drawing.Size(150, 20)
        Me.txtBankID21.Location = New System.Drawing.Point(642, 205)
        Me.txtBankID21.Name = "txtBankID21"
        Me.txtBankID21.Size = New System.Drawing.Size(150, 20)
        Me.txtBankID11.Location = New System.Drawing.Point(4, 233)
        Me.txtBankID11.Name = "txtBankID11"
        Me.txtBankID11.Size = New System.Drawing.Size(150, 20)
        Me.cmdCourtsSheriffs.Location = New System.Drawing.Point(472, 178)
        Me.cmdCourtsSheriffs.Name = "cmdCourtsSheriffs"
        Me.cmdCourtsSheriffs.Size = New System.Drawing.Size(150, 23)
        Me.cmdCourtsSheriffs.Text = "Courts Sheriffs"
        Me.cmdOtherAddresses.Location = New System.Drawing.Point(628, 178)
        Me.cmdOtherAddresses.Name = "cmdOtherAddresses"
        Me.cmdOtherAddresses.Size = New System.Drawing.Size(150, 23)
        Me.cmdOtherAddresses.Text = "Other Addresses"
        Me.chkUpLowD1.Location = New System.Drawing.Point(316, 938)
        Me.chkUpLowD1.Name = "chkUpLowD1"
        Me.chkUpLowD1.Size = New System.Drawing.Size(150, 20)
        Me.chkUpLowD1.Text = "Up Low D 1"
        Me.chkUpLowD2.Location = New System.Drawing.Point(472, 963)
        Me.chkUpLowD2.Name = "chkUpLowD2"
        Me.chkUpLowD2.Size = New System.Drawing.Size(150, 20)
        Me.chkUpLowD2.Text = "Up Low D 2"
        Me.chkUpLowC1.Location = New System.Drawing.Point(4, 770)
        Me.chkUpLowC1.Name = "chkUpLowC1"
        Me.chkUpLowC1.Size = New System.Drawing.Size(150, 20)
        Me.chkUpLowC1.Text = "Up Low C 1"
        Me.PickerLettersS.Location = New System.Drawing.Point(635, 432)
        Me.PickerLettersS.Name = "PickerLettersS"
        Me.PickerLettersS.Size = New System.Drawing.Size(150, 20)
        Me.Label249.Location = New System.Drawing.Point(628, 790)
        Me.Label249.Name = "Label249"
        Me.Label249.Size = New System.Drawing.Size(150, 20)
        Me.Label250.Location = New System.Drawing.Point(784, 790)
        Me.Label250.Name = "Label250"
        Me.Label250.Size = New System.Drawing.Size(150, 20)
        Me.Label594.Location = New System.Drawing.Point(4, 816)
        Me.Label594.Name = "Label594"
        Me.Label594.Size = New System.Drawing.Size(150, 20)
        Me.Label592.Location = New System.Drawing.Point(160, 816)
        Me.Label592.Name = "Label592"
        Me.Label592.Size = New System.Drawing.Size(150, 20)
        Me.Label590.Location = New System.Drawing.Point(316, 816)
        Me.Label590.Name = "Label590"
        Me.Label590.Size = New System.Drawing.Size(150, 20)
        Me.Label596.Location = New System.Drawing.Point(472, 816)
        Me.Label596.Name = "Label596"
        Me.Label596.Size = New System.Drawing.Size(150, 20)
        Me.lblAdmin.Location = New System.Drawing.Point(784, 178)
        Me.lblAdmin.Name = "lblAdmin"
        Me.lblAdmin.Size = New System.Drawing.Size(150, 20)
        Me.lblAdmin.Text = "Admin"
        Me.lblAdmin1.Location = New System.Drawing.Point(4, 206)
        Me.lblAdmin1.Name = "lblAdmin1"
        Me.lblAdmin1.Size = New System.Drawing.Size(150, 20)
        Me.lblAdmin1.Text = "Admin 1"
        Me.lblAdmin2.Location = New System.Drawing.Point(160, 206)
        Me.lblAdmin2.Name = "lblAdmin2"
        Me.lblAdmin2.Size = New System.Drawing.Size(150, 20)
        Me.lblAdmin2.Text = "Admin 2"
        Me.Label638.Location = New System.Drawing.Point(316, 206)
        Me.Label638.Name = "Label638"
        Me.Label638.Size = New System.Drawing.Size(150, 20)
        Me.Label638.Text = "Account Status"
        Me.CboAccountStatus.Location = New System.Drawing.Point(472, 206)
        Me.CboAccountStatus.Name = "CboAccountStatus"
        Me.CboAccountStatus.Size = New System.Drawing.Size(150, 21)
        Me.cmdSpellCheck1.Location = New System.Drawing.Point(472, 938)
        Me.cmdSpellCheck1.Name = "cmdSpellCheck1"
        Me.cmdSpellCheck1.Size = New System.Drawing.Size(150, 23)
        Me.cmdSpellCheck1.Text = "Spell Check 1"
        Me.cmdSpellCheck2.Location = New System.Drawing.Point(628, 963)
        Me.cmdSpellCheck2.Name = "cmdSpellCheck2"
        Me.cmdSpellCheck2.Size = New System.Drawing.Size(150, 23)
        Me.cmdSpellCheck2.Text = "Spell Check 2"
        Me.cmdSpellCheck.Location = New System.Drawing.Point(476, 154)
        Me.cmdSpellCheck.Name = "cmdSpellCheck"
        Me.cmdSpellCheck.Size = New System.Drawing.Size(150, 23)
        Me.cmdSpellCheck.Text = "Spell Check"
        Me.txtNewNotes.Location = New System.Drawing.Point(632, 154)
        Me.txtNewNotes.Name = "txtNewNotes"
        Me.txtNewNotes.Size = New System.Drawing.Size(310, 95)
        Me.cmdSpellCheck3.Location = New System.Drawing.Point(160, 770)
        Me.cmdSpellCheck3.Name = "cmdSpellCheck3"
        Me.cmdSpellCheck3.Size = New System.Drawing.Size(150, 23)
        Me.cmdSpellCheck3.Text = "Spell Check 3"
        Me.txtClientNotes.Location = New System.Drawing.Point(316, 770)
        Me.txtClientNotes.Name = "txtClientNotes"
        Me.txtClientNotes.Size = New System.Drawing.Size(310, 95)
        Me.txtNewNotes1.Location = New System.Drawing.Point(628, 938)
        Me.txtNewNotes1.Name = "txtNewNotes1"
        Me.txtNewNotes1.Size = New System.Drawing.Size(310, 95)
        Me.txtNewNotes2.Location = New System.Drawing.Point(4, 991)
        Me.txtNewNotes2.Name = "txtNewNotes2"
        Me.txtNewNotes2.Size = New System.Drawing.Size(310, 95)
        Me.txtDebtorRemarks2.Location = New System.Drawing.Point(4, 4)
        Me.txtDebtorRemarks2.Name = "txtDebtorRemarks2"
        Me.txtDebtorRemarks2.Size = New System.Drawing.Size(310, 95)
        Me.txtDebtorRemarks1.Location = New System.Drawing.Point(4, 4)
        Me.txtDebtorRemarks1.Name = "txtDebtorRemarks1"
        Me.txtDebtorRemarks1.Size = New System.Drawing.Size(310, 95)
        Me.txtMemo.Location = New System.Drawing.Point(632, 770)
        Me.txtMemo.Name = "txtMemo"
        Me.txtMemo.Size = New System.Drawing.Size(310, 95)
        Me.Panel99.Location = New System.Drawing.Point(120, 120)
        Me.Panel99.Name = "Panel99"
        Me.Panel99.Size = New System.Drawing.Size(162, 30)
        Me.Panel99.Visible = False
        Me.Panel99.AutoScroll = True
        Me.Panel99.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel99.BackColor = System.Drawing.SystemColors.Info
        Me.Panel99.Controls.Add(Me.Label639)
        Me.Label639.Location = New System.Drawing.Point(4, 4)
        Me.Label639.Name = "Label639"
        Me.Label639.Size = New System.Drawing.Size(150, 20)
        Me.Panel10.Location = New System.Drawing.Point(120, 120)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(162, 30)
        Me.Panel10.Visible = False
        Me.Panel10.AutoScroll = True
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.BackColor = System.Drawing.SystemColors.Info
        Me.Panel10.Controls.Add(Me.Label640)
        Me.Label640.Location = New System.Drawing.Point(4, 4)
        Me.Label640.Name = "Label640"
        Me.Label640.Size = New System.Drawing.Size(150, 20)
        Me.Panel12.Location = New System.Drawing.Point(120, 120)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(162, 30)
        Me.Panel12.Visible = False
        Me.Panel12.AutoScroll = True
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel12.BackColor = System.Drawing.SystemColors.Info
        Me.Panel12.Controls.Add(Me.Label642)
        Me.Label642.Location = New System.Drawing.Point(4, 4)
        Me.Label642.Name = "Label642"
        Me.Label642.Size = New System.Drawing.Size(150, 20)
        Me.Panel11.Location = New System.Drawing.Point(120, 120)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(162, 30)
        Me.Panel11.Visible = False
        Me.Panel11.AutoScroll = True
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel11.BackColor = System.Drawing.SystemColors.Info
        Me.Panel11.Controls.Add(Me.Label641)
        Me.Label641.Location = New System.Drawing.Point(4, 4)
        Me.Label641.Name = "Label641"
        Me.Label641.Size = New System.Drawing.Size(150, 20)
        Me.Label643.Location = New System.Drawing.Point(628, 816)
        Me.Label643.Name = "Label643"
        Me.Label643.Size = New System.Drawing.Size(150, 20)
        Me.Label644.Location = New System.Drawing.Point(784, 816)
        Me.Label644.Name = "Label644"
        Me.Label644.Size = New System.Drawing.Size(150, 20)
        Me.Label645.Location = New System.Drawing.Point(4, 841)
        Me.Label645.Name = "Label645"
        Me.Label645.Size = New System.Drawing.Size(150, 20)
        Me.Label646.Location = New System.Drawing.Point(160, 841)
        Me.Label646.Name = "Label646"
        Me.Label646.Size = New System.Drawing.Size(150, 20)
        Me.Label647.Location = New System.Drawing.Point(316, 841)
        Me.Label647.Name = "Label647"
        Me.Label647.Size = New System.Drawing.Size(150, 20)
        Me.Label648.Location = New System.Drawing.Point(472, 841)
        Me.Label648.Name = "Label648"
        Me.Label648.Size = New System.Drawing.Size(150, 20)
        Me.Label649.Location = New System.Drawing.Point(628, 841)
        Me.Label649.Name = "Label649"
        Me.Label649.Size = New System.Drawing.Size(150, 20)
        Me.Label650.Location = New System.Drawing.Point(784, 841)
        Me.Label650.Name = "Label650"
        Me.Label650.Size = New System.Drawing.Size(150, 20)
        Me.Label651.Location = New System.Drawing.Point(4, 866)
        Me.Label651.Name = "Label651"
        Me.Label651.Size = New System.Drawing.Size(150, 20)
        Me.Label652.Location = New System.Drawing.Point(160, 866)
        Me.Label652.Name = "Label652"
        Me.Label652.Size = New System.Drawing.Size(150, 20)
        Me.Label653.Location = New System.Drawing.Point(316, 866)
        Me.Label653.Name = "Label653"
        Me.Label653.Size = New System.Drawing.Size(150, 20)
        Me.Label654.Location = New System.Drawing.Point(472, 866)
        Me.Label654.Name = "Label654"
        Me.Label654.Size = New System.Drawing.Size(150, 20)
        Me.Label655.Location = New System.Drawing.Point(628, 866)
        Me.Label655.Name = "Label655"
        Me.Label655.Size = New System.Drawing.Size(150, 20)
        Me.Label656.Location = New System.Drawing.Point(784, 866)
        Me.Label656.Name = "Label656"
        Me.Label656.Size = New System.Drawing.Size(150, 20)
        Me.Label657.Location = New System.Drawing.Point(4, 891)
        Me.Label657.Name = "Label657"
        Me.Label657.Size = New System.Drawing.Size(150, 20)
        Me.Label658.Location = New System.Drawing.Point(160, 891)
        Me.Label658.Name = "Label658"
        Me.Label658.Size = New System.Drawing.Size(150, 20)
        Me.Label659.Location = New System.Drawing.Point(316, 891)
        Me.Label659.Name = "Label659"
        Me.Label659.Size = New System.Drawing.Size(150, 20)
        Me.Label660.Location = New System.Drawing.Point(472, 891)
        Me.Label660.Name = "Label660"
        Me.Label660.Size = New System.Drawing.Size(150, 20)
        Me.Label661.Location = New System.Drawing.Point(628, 891)
        Me.Label661.Name = "Label661"
        Me.Label661.Size = New System.Drawing.Size(150, 20)
        Me.Label662.Location = New System.Drawing.Point(784, 891)
        Me.Label662.Name = "Label662"
        Me.Label662.Size = New System.Drawing.Size(150, 20)
        Me.Label663.Location = New System.Drawing.Point(4, 916)
        Me.Label663.Name = "Label663"
        Me.Label663.Size = New System.Drawing.Size(150, 20)
        Me.Label664.Location = New System.Drawing.Point(160, 916)
        Me.Label664.Name = "Label664"
        Me.Label664.Size = New System.Drawing.Size(150, 20)
        Me.Label665.Location = New System.Drawing.Point(316, 916)
        Me.Label665.Name = "Label665"
        Me.Label665.Size = New System.Drawing.Size(150, 20)
        Me.Label666.Location = New System.Drawing.Point(472, 916)
        Me.Label666.Name = "Label666"
        Me.Label666.Size = New System.Drawing.Size(150, 20)
        Me.Label667.Location = New System.Drawing.Point(628, 916)
        Me.Label667.Name = "Label667"
        Me.Label667.Size = New System.Drawing.Size(150, 20)
        Me.Label668.Location = New System.Drawing.Point(784, 916)
        Me.Label668.Name = "Label668"
        Me.Label668.Size = New System.Drawing.Size(150, 20)
        Me.Label669.Location = New System.Drawing.Point(4, 941)
        Me.Label669.Name = "Label669"
        Me.Label669.Size = New System.Drawing.Size(150, 20)
        Me.Label670.Location = New System.Drawing.Point(160, 941)
        Me.Label670.Name = "Label670"
        Me.Label670.Size = New System.Drawing.Size(150, 20)
        Me.Label671.Location = New System.Drawing.Point(316, 941)
        Me.Label671.Name = "Label671"
        Me.Label671.Size = New System.Drawing.Size(150, 20)
        Me.Label672.Location = New System.Drawing.Point(472, 941)
        Me.Label672.Name = "Label672"
        Me.Label672.Size = New System.Drawing.Size(150, 20)
        Me.Label673.Location = New System.Drawing.Point(628, 941)
        Me.Label673.Name = "Label673"
        Me.Label673.Size = New System.Drawing.Size(150, 20)
        Me.Label674.Location = New System.Drawing.Point(784, 941)
        Me.Label674.Name = "Label674"
        Me.Label674.Size = New System.Drawing.Size(150, 20)
        Me.Label675.Location = New System.Drawing.Point(4, 966)
        Me.Label675.Name = "Label675"
        Me.Label675.Size = New System.Drawing.Size(150, 20)
        Me.Label676.Location = New System.Drawing.Point(160, 966)
        Me.Label676.Name = "Label676"
        Me.Label676.Size = New System.Drawing.Size(150, 20)
        Me.Label678.Location = New System.Drawing.Point(316, 966)
        Me.Label678.Name = "Label678"
        Me.Label678.Size = New System.Drawing.Size(150, 20)
        Me.lblInterestPaid2Date.Location = New System.Drawing.Point(472, 966)
        Me.lblInterestPaid2Date.Name = "lblInterestPaid2Date"
        Me.lblInterestPaid2Date.Size = New System.Drawing.Size(157, 20)
        Me.lblInterestPaid2Date.Text = ""
        Me.Label686.Location = New System.Drawing.Point(635, 966)
        Me.Label686.Name = "Label686"
        Me.Label686.Size = New System.Drawing.Size(150, 20)
        Me.lblAdjCostsFeesExpenses.Location = New System.Drawing.Point(4, 991)
        Me.lblAdjCostsFeesExpenses.Name = "lblAdjCostsFeesExpenses"
        Me.lblAdjCostsFeesExpenses.Size = New System.Drawing.Size(185, 20)
        Me.lblAdjCostsFeesExpenses.Text = ""
        Me.Label688.Location = New System.Drawing.Point(195, 991)
        Me.Label688.Name = "Label688"
        Me.Label688.Size = New System.Drawing.Size(150, 20)
        Me.lblCostsFeesExpenses.Location = New System.Drawing.Point(351, 991)
        Me.lblCostsFeesExpenses.Name = "lblCostsFeesExpenses"
        Me.lblCostsFeesExpenses.Size = New System.Drawing.Size(157, 20)
        Me.lblCostsFeesExpenses.Text = ""
        Me.Label682.Location = New System.Drawing.Point(514, 991)
        Me.Label682.Name = "Label682"
        Me.Label682.Size = New System.Drawing.Size(150, 20)
        Me.lblAdjOwedCostsFeesExpenses.Location = New System.Drawing.Point(670, 991)
        Me.lblAdjOwedCostsFeesExpenses.Name = "lblAdjOwedCostsFeesExpenses"
        Me.lblAdjOwedCostsFeesExpenses.Size = New System.Drawing.Size(220, 20)
        Me.lblAdjOwedCostsFeesExpenses.Text = ""
        Me.Label684.Location = New System.Drawing.Point(4, 1016)
        Me.Label684.Name = "Label684"
        Me.Label684.Size = New System.Drawing.Size(150, 20)
        Me.lblOwedCostsFeesExpenses.Location = New System.Drawing.Point(160, 1016)
        Me.lblOwedCostsFeesExpenses.Name = "lblOwedCostsFeesExpenses"
        Me.lblOwedCostsFeesExpenses.Size = New System.Drawing.Size(192, 20)
        Me.lblOwedCostsFeesExpenses.Text = ""
        Me.Label683.Location = New System.Drawing.Point(358, 1016)
        Me.Label683.Name = "Label683"
        Me.Label683.Size = New System.Drawing.Size(150, 20)
        Me.lblAdjCostsExpenses.Location = New System.Drawing.Point(514, 1016)
        Me.lblAdjCostsExpenses.Name = "lblAdjCostsExpenses"
        Me.lblAdjCostsExpenses.Size = New System.Drawing.Size(150, 20)
        Me.lblAdjCostsExpenses.Text = ""
        Me.Label687.Location = New System.Drawing.Point(670, 1016)
        Me.Label687.Name = "Label687"
        Me.Label687.Size = New System.Drawing.Size(150, 20)
        Me.lblCostsExpenses.Location = New System.Drawing.Point(4, 1041)
        Me.lblCostsExpenses.Name = "lblCostsExpenses"
        Me.lblCostsExpenses.Size = New System.Drawing.Size(150, 20)
        Me.lblCostsExpenses.Text = ""
        Me.Label685.Location = New System.Drawing.Point(160, 1041)
        Me.Label685.Name = "Label685"
        Me.Label685.Size = New System.Drawing.Size(150, 20)
        Me.lblAdjOwedCostsExpenses.Location = New System.Drawing.Point(316, 1041)
        Me.lblAdjOwedCostsExpenses.Name = "lblAdjOwedCostsExpenses"
        Me.lblAdjOwedCostsExpenses.Size = New System.Drawing.Size(185, 20)
        Me.lblAdjOwedCostsExpenses.Text = ""
        Me.Label690.Location = New System.Drawing.Point(507, 1041)
        Me.Label690.Name = "Label690"
        Me.Label690.Size = New System.Drawing.Size(150, 20)
        Me.lblOwedCostsExpenses.Location = New System.Drawing.Point(663, 1041)
        Me.lblOwedCostsExpenses.Name = "lblOwedCostsExpenses"
        Me.lblOwedCostsExpenses.Size = New System.Drawing.Size(157, 20)
        Me.lblOwedCostsExpenses.Text = ""
        Me.Label689.Location = New System.Drawing.Point(4, 1066)
        Me.Label689.Name = "Label689"
        Me.Label689.Size = New System.Drawing.Size(150, 20)
        Me.lblAdjPaidCostsExpenses.Location = New System.Drawing.Point(160, 1066)
        Me.lblAdjPaidCostsExpenses.Name = "lblAdjPaidCostsExpenses"
        Me.lblAdjPaidCostsExpenses.Size = New System.Drawing.Size(185, 20)
        Me.lblAdjPaidCostsExpenses.Text = ""
        Me.lblPaidCostsExpenses.Location = New System.Drawing.Point(351, 1066)
        Me.lblPaidCostsExpenses.Name = "lblPaidCostsExpenses"
        Me.lblPaidCostsExpenses.Size = New System.Drawing.Size(157, 20)
        Me.lblPaidCostsExpenses.Text = ""
        Me.lblAdjPaidCostsFeesExpenses.Location = New System.Drawing.Point(514, 1066)
        Me.lblAdjPaidCostsFeesExpenses.Name = "lblAdjPaidCostsFeesExpenses"
        Me.lblAdjPaidCostsFeesExpenses.Size = New System.Drawing.Size(220, 20)
        Me.lblAdjPaidCostsFeesExpenses.Text = ""
        Me.lblPaidCostsFeesExpenses.Location = New System.Drawing.Point(740, 1066)
        Me.lblPaidCostsFeesExpenses.Name = "lblPaidCostsFeesExpenses"
        Me.lblPaidCostsFeesExpenses.Size = New System.Drawing.Size(192, 20)
        Me.lblPaidCostsFeesExpenses.Text = ""
        Me.cboCounty.Location = New System.Drawing.Point(4, 1091)
        Me.cboCounty.Name = "cboCounty"
        Me.cboCounty.Size = New System.Drawing.Size(150, 21)
        Me.cboCourt.Location = New System.Drawing.Point(160, 1091)
        Me.cboCourt.Name = "cboCourt"
        Me.cboCourt.Size = New System.Drawing.Size(150, 21)
        Me.cmdSubmit.Location = New System.Drawing.Point(4, 254)
        Me.cmdSubmit.Name = "cmdSubmit"
        Me.cmdSubmit.Size = New System.Drawing.Size(150, 23)
        Me.cmdSubmit.Text = "Submit"
        Me.cmdSubmit1.Location = New System.Drawing.Point(4, 1038)
        Me.cmdSubmit1.Name = "cmdSubmit1"
        Me.cmdSubmit1.Size = New System.Drawing.Size(150, 23)
        Me.cmdSubmit1.Text = "Submit 1"
        Me.cmdSubmit2.Location = New System.Drawing.Point(320, 991)
        Me.cmdSubmit2.Name = "cmdSubmit2"
        Me.cmdSubmit2.Size = New System.Drawing.Size(150, 23)
        Me.cmdSubmit2.Text = "Submit 2"
        Me.chkRestrict1.Location = New System.Drawing.Point(4, 870)
        Me.chkRestrict1.Name = "chkRestrict1"
        Me.chkRestrict1.Size = New System.Drawing.Size(150, 20)
        Me.chkRestrict1.Text = "Restrict 1"
        Me.pnlC1.Location = New System.Drawing.Point(120, 120)
        Me.pnlC1.Name = "pnlC1"
        Me.pnlC1.Size = New System.Drawing.Size(162, 30)
        Me.pnlC1.Visible = False
        Me.pnlC1.AutoScroll = True
        Me.pnlC1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlC1.BackColor = System.Drawing.SystemColors.Info
        Me.pnlC1.Controls.Add(Me.lblCreditor1)
        Me.lblCreditor1.Location = New System.Drawing.Point(4, 4)
        Me.lblCreditor1.Name = "lblCreditor1"
        Me.lblCreditor1.Size = New System.Drawing.Size(150, 20)
        Me.lblCreditor1.Text = "Creditor 1"
        Me.pnlD1.Location = New System.Drawing.Point(120, 120)
        Me.pnlD1.Name = "pnlD1"
        Me.pnlD1.Size = New System.Drawing.Size(162, 30)
        Me.pnlD1.Visible = False
        Me.pnlD1.AutoScroll = True
        Me.pnlD1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlD1.BackColor = System.Drawing.SystemColors.Info
        Me.pnlD1.Controls.Add(Me.lblDebtor1)
        Me.lblDebtor1.Location = New System.Drawing.Point(4, 4)
        Me.lblDebtor1.Name = "lblDebtor1"
        Me.lblDebtor1.Size = New System.Drawing.Size(150, 20)
        Me.lblDebtor1.Text = "Debtor 1"
        Me.PnlD2.Location = New System.Drawing.Point(120, 120)
        Me.PnlD2.Name = "PnlD2"
        Me.PnlD2.Size = New System.Drawing.Size(162, 30)
        Me.PnlD2.Visible = False
        Me.PnlD2.AutoScroll = True
        Me.PnlD2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PnlD2.BackColor = System.Drawing.SystemColors.Info
        Me.PnlD2.Controls.Add(Me.lblDebtor2)
        Me.lblDebtor2.Location = New System.Drawing.Point(4, 4)
        Me.lblDebtor2.Name = "lblDebtor2"
        Me.lblDebtor2.Size = New System.Drawing.Size(150, 20)
        Me.lblDebtor2.Text = "Debtor 2"
        Me.chkMarkedPrint.Location = New System.Drawing.Point(472, 237)
        Me.chkMarkedPrint.Name = "chkMarkedPrint"
        Me.chkMarkedPrint.Size = New System.Drawing.Size(150, 20)
        Me.chkMarkedPrint.Text = "Marked Print"
        Me.chkGarnishmentMarkedPrint.Location = New System.Drawing.Point(628, 237)
        Me.chkGarnishmentMarkedPrint.Name = "chkGarnishmentMarkedPrint"
        Me.chkGarnishmentMarkedPrint.Size = New System.Drawing.Size(192, 20)
        Me.chkGarnishmentMarkedPrint.Text = "Garnishment Marked Print"
        Me.TabUserDefinedD1.Name = "TabUserDefinedD1"
        Me.TabUserDefinedD1.Text = "User Defined D 1"
        Me.TabUserDefinedD1.AutoScroll = True
        Me.TabUserDefinedD1.Controls.Add(Me.lblUserDefinedD17)
        Me.TabUserDefinedD1.Controls.Add(Me.lblUserDefinedD18)
        Me.TabUserDefinedD1.Controls.Add(Me.lblUserDefinedD19)
        Me.TabUserDefinedD1.Controls.Add(Me.lblUserDefinedD110)
        Me.TabUserDefinedD1.Controls.Add(Me.lblUserDefinedD16)
        Me.TabUserDefinedD1.Controls.Add(Me.txtUserDefinedD17)
        Me.TabUserDefinedD1.Controls.Add(Me.txtUserDefinedD18)
        Me.TabUserDefinedD1.Controls.Add(Me.txtUserDefinedD19)
        Me.TabUserDefinedD1.Controls.Add(Me.txtUserDefinedD110)
        Me.TabUserDefinedD1.Controls.Add(Me.txtUserDefinedD16)
        Me.TabUserDefinedD1.Controls.Add(Me.lblUserDefinedD12)
        Me.TabUserDefinedD1.Controls.Add(Me.lblUserDefinedD13)
        Me.TabUserDefinedD1.Controls.Add(Me.lblUserDefinedD14)
        Me.TabUserDefinedD1.Controls.Add(Me.lblUserDefinedD15)
        Me.TabUserDefinedD1.Controls.Add(Me.lblUserDefinedD11)
        Me.TabUserDefinedD1.Controls.Add(Me.txtUserDefinedD12)
        Me.TabUserDefinedD1.Controls.Add(Me.txtUserDefinedD13)
        Me.TabUserDefinedD1.Controls.Add(Me.txtUserDefinedD14)
        Me.TabUserDefinedD1.Controls.Add(Me.txtUserDefinedD15)
        Me.TabUserDefinedD1.Controls.Add(Me.txtUserDefinedD11)
        Me.TabUserDefinedD2.Name = "TabUserDefinedD2"
        Me.TabUserDefinedD2.Text = "User Defined D 2"
        Me.TabUserDefinedD2.AutoScroll = True
        Me.TabUserDefinedD2.Controls.Add(Me.lblUserDefinedD27)
        Me.TabUserDefinedD2.Controls.Add(Me.lblUserDefinedD28)
        Me.TabUserDefinedD2.Controls.Add(Me.lblUserDefinedD29)
        Me.TabUserDefinedD2.Controls.Add(Me.lblUserDefinedD210)
        Me.TabUserDefinedD2.Controls.Add(Me.lblUserDefinedD26)
        Me.TabUserDefinedD2.Controls.Add(Me.txtUserDefinedD27)
        Me.TabUserDefinedD2.Controls.Add(Me.txtUserDefinedD28)
        Me.TabUserDefinedD2.Controls.Add(Me.txtUserDefinedD29)
        Me.TabUserDefinedD2.Controls.Add(Me.txtUserDefinedD210)
        Me.TabUserDefinedD2.Controls.Add(Me.txtUserDefinedD26)
        Me.TabUserDefinedD2.Controls.Add(Me.lblUserDefinedD22)
        Me.TabUserDefinedD2.Controls.Add(Me.lblUserDefinedD23)
        Me.TabUserDefinedD2.Controls.Add(Me.lblUserDefinedD24)
        Me.TabUserDefinedD2.Controls.Add(Me.lblUserDefinedD25)
        Me.TabUserDefinedD2.Controls.Add(Me.lblUserDefinedD21)
        Me.TabUserDefinedD2.Controls.Add(Me.txtUserDefinedD22)
        Me.TabUserDefinedD2.Controls.Add(Me.txtUserDefinedD23)
        Me.TabUserDefinedD2.Controls.Add(Me.txtUserDefinedD24)
        Me.TabUserDefinedD2.Controls.Add(Me.txtUserDefinedD25)
        Me.TabUserDefinedD2.Controls.Add(Me.txtUserDefinedD21)
        Me.lblUserDefinedD17.Location = New System.Drawing.Point(4, 4)
        Me.lblUserDefinedD17.Name = "lblUserDefinedD17"
        Me.lblUserDefinedD17.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefinedD17.Text = "User Defined D 17"
        Me.lblUserDefinedD18.Location = New System.Drawing.Point(160, 4)
        Me.lblUserDefinedD18.Name = "lblUserDefinedD18"
        Me.lblUserDefinedD18.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefinedD18.Text = "User Defined D 18"
        Me.lblUserDefinedD19.Location = New System.Drawing.Point(316, 4)
        Me.lblUserDefinedD19.Name = "lblUserDefinedD19"
        Me.lblUserDefinedD19.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefinedD19.Text = "User Defined D 19"
        Me.lblUserDefinedD110.Location = New System.Drawing.Point(472, 4)
        Me.lblUserDefinedD110.Name = "lblUserDefinedD110"
        Me.lblUserDefinedD110.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefinedD110.Text = "User Defined D 110"
        Me.lblUserDefinedD16.Location = New System.Drawing.Point(628, 4)
        Me.lblUserDefinedD16.Name = "lblUserDefinedD16"
        Me.lblUserDefinedD16.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefinedD16.Text = "User Defined D 16"
        Me.txtUserDefinedD17.Location = New System.Drawing.Point(4, 29)
        Me.txtUserDefinedD17.Name = "txtUserDefinedD17"
        Me.txtUserDefinedD17.Size = New System.Drawing.Size(150, 20)
        Me.txtUserDefinedD18.Location = New System.Drawing.Point(160, 29)
        Me.txtUserDefinedD18.Name = "txtUserDefinedD18"
        Me.txtUserDefinedD18.Size = New System.Drawing.Size(150, 20)
        Me.txtUserDefinedD19.Location = New System.Drawing.Point(316, 29)
        Me.txtUserDefinedD19.Name = "txtUserDefinedD19"
        Me.txtUserDefinedD19.Size = New System.Drawing.Size(150, 20)
        Me.txtUserDefinedD110.Location = New System.Drawing.Point(472, 29)
        Me.txtUserDefinedD110.Name = "txtUserDefinedD110"
        Me.txtUserDefinedD110.Size = New System.Drawing.Size(150, 20)
        Me.txtUserDefinedD16.Location = New System.Drawing.Point(628, 29)
        Me.txtUserDefinedD16.Name = "txtUserDefinedD16"
        Me.txtUserDefinedD16.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefinedD12.Location = New System.Drawing.Point(4, 54)
        Me.lblUserDefinedD12.Name = "lblUserDefinedD12"
        Me.lblUserDefinedD12.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefinedD12.Text = "User Defined D 12"
        Me.lblUserDefinedD13.Location = New System.Drawing.Point(160, 54)
        Me.lblUserDefinedD13.Name = "lblUserDefinedD13"
        Me.lblUserDefinedD13.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefinedD13.Text = "User Defined D 13"
        Me.lblUserDefinedD14.Location = New System.Drawing.Point(316, 54)
        Me.lblUserDefinedD14.Name = "lblUserDefinedD14"
        Me.lblUserDefinedD14.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefinedD14.Text = "User Defined D 14"
        Me.lblUserDefinedD15.Location = New System.Drawing.Point(472, 54)
        Me.lblUserDefinedD15.Name = "lblUserDefinedD15"
        Me.lblUserDefinedD15.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefinedD15.Text = "User Defined D 15"
        Me.lblUserDefinedD11.Location = New System.Drawing.Point(628, 54)
        Me.lblUserDefinedD11.Name = "lblUserDefinedD11"
        Me.lblUserDefinedD11.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefinedD11.Text = "User Defined D 11"
        Me.txtUserDefinedD12.Location = New System.Drawing.Point(4, 79)
        Me.txtUserDefinedD12.Name = "txtUserDefinedD12"
        Me.txtUserDefinedD12.Size = New System.Drawing.Size(150, 20)
        Me.txtUserDefinedD13.Location = New System.Drawing.Point(160, 79)
        Me.txtUserDefinedD13.Name = "txtUserDefinedD13"
        Me.txtUserDefinedD13.Size = New System.Drawing.Size(150, 20)
        Me.txtUserDefinedD14.Location = New System.Drawing.Point(316, 79)
        Me.txtUserDefinedD14.Name = "txtUserDefinedD14"
        Me.txtUserDefinedD14.Size = New System.Drawing.Size(150, 20)
        Me.txtUserDefinedD15.Location = New System.Drawing.Point(472, 79)
        Me.txtUserDefinedD15.Name = "txtUserDefinedD15"
        Me.txtUserDefinedD15.Size = New System.Drawing.Size(150, 20)
        Me.txtUserDefinedD11.Location = New System.Drawing.Point(628, 79)
        Me.txtUserDefinedD11.Name = "txtUserDefinedD11"
        Me.txtUserDefinedD11.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefinedD27.Location = New System.Drawing.Point(4, 4)
        Me.lblUserDefinedD27.Name = "lblUserDefinedD27"
        Me.lblUserDefinedD27.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefinedD27.Text = "User Defined D 27"
        Me.lblUserDefinedD28.Location = New System.Drawing.Point(160, 4)
        Me.lblUserDefinedD28.Name = "lblUserDefinedD28"
        Me.lblUserDefinedD28.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefinedD28.Text = "User Defined D 28"
        Me.lblUserDefinedD29.Location = New System.Drawing.Point(316, 4)
        Me.lblUserDefinedD29.Name = "lblUserDefinedD29"
        Me.lblUserDefinedD29.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefinedD29.Text = "User Defined D 29"
        Me.lblUserDefinedD210.Location = New System.Drawing.Point(472, 4)
        Me.lblUserDefinedD210.Name = "lblUserDefinedD210"
        Me.lblUserDefinedD210.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefinedD210.Text = "User Defined D 210"
        Me.lblUserDefinedD26.Location = New System.Drawing.Point(628, 4)
        Me.lblUserDefinedD26.Name = "lblUserDefinedD26"
        Me.lblUserDefinedD26.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefinedD26.Text = "User Defined D 26"
        Me.txtUserDefinedD27.Location = New System.Drawing.Point(4, 29)
        Me.txtUserDefinedD27.Name = "txtUserDefinedD27"
        Me.txtUserDefinedD27.Size = New System.Drawing.Size(150, 20)
        Me.txtUserDefinedD28.Location = New System.Drawing.Point(160, 29)
        Me.txtUserDefinedD28.Name = "txtUserDefinedD28"
        Me.txtUserDefinedD28.Size = New System.Drawing.Size(150, 20)
        Me.txtUserDefinedD29.Location = New System.Drawing.Point(316, 29)
        Me.txtUserDefinedD29.Name = "txtUserDefinedD29"
        Me.txtUserDefinedD29.Size = New System.Drawing.Size(150, 20)
        Me.txtUserDefinedD210.Location = New System.Drawing.Point(472, 29)
        Me.txtUserDefinedD210.Name = "txtUserDefinedD210"
        Me.txtUserDefinedD210.Size = New System.Drawing.Size(150, 20)
        Me.txtUserDefinedD26.Location = New System.Drawing.Point(628, 29)
        Me.txtUserDefinedD26.Name = "txtUserDefinedD26"
        Me.txtUserDefinedD26.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefinedD22.Location = New System.Drawing.Point(4, 54)
        Me.lblUserDefinedD22.Name = "lblUserDefinedD22"
        Me.lblUserDefinedD22.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefinedD22.Text = "User Defined D 22"
        Me.lblUserDefinedD23.Location = New System.Drawing.Point(160, 54)
        Me.lblUserDefinedD23.Name = "lblUserDefinedD23"
        Me.lblUserDefinedD23.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefinedD23.Text = "User Defined D 23"
        Me.lblUserDefinedD24.Location = New System.Drawing.Point(316, 54)
        Me.lblUserDefinedD24.Name = "lblUserDefinedD24"
        Me.lblUserDefinedD24.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefinedD24.Text = "User Defined D 24"
        Me.lblUserDefinedD25.Location = New System.Drawing.Point(472, 54)
        Me.lblUserDefinedD25.Name = "lblUserDefinedD25"
        Me.lblUserDefinedD25.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefinedD25.Text = "User Defined D 25"
        Me.lblUserDefinedD21.Location = New System.Drawing.Point(628, 54)
        Me.lblUserDefinedD21.Name = "lblUserDefinedD21"
        Me.lblUserDefinedD21.Size = New System.Drawing.Size(150, 20)
        Me.lblUserDefinedD21.Text = "User Defined D 21"
        Me.txtUserDefinedD22.Location = New System.Drawing.Point(4, 79)
        Me.txtUserDefinedD22.Name = "txtUserDefinedD22"
        Me.txtUserDefinedD22.Size = New System.Drawing.Size(150, 20)
        Me.txtUserDefinedD23.Location = New System.Drawing.Point(160, 79)
        Me.txtUserDefinedD23.Name = "txtUserDefinedD23"
        Me.txtUserDefinedD23.Size = New System.Drawing.Size(150, 20)
        Me.txtUserDefinedD24.Location = New System.Drawing.Point(316, 79)
        Me.txtUserDefinedD24.Name = "txtUserDefinedD24"
        Me.txtUserDefinedD24.Size = New System.Drawing.Size(150, 20)
        Me.txtUserDefinedD25.Location = New System.Drawing.Point(472, 79)
        Me.txtUserDefinedD25.Name = "txtUserDefinedD25"
        Me.txtUserDefinedD25.Size = New System.Drawing.Size(150, 20)
        Me.txtUserDefinedD21.Location = New System.Drawing.Point(628, 79)
        Me.txtUserDefinedD21.Name = "txtUserDefinedD21"
        Me.txtUserDefinedD21.Size = New System.Drawing.Size(150, 20)
        Me.Label17.Location = New System.Drawing.Point(4, 870)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(150, 20)
        Me.Label51.Location = New System.Drawing.Point(160, 870)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(150, 20)
        Me.lbl72A.Location = New System.Drawing.Point(316, 870)
        Me.lbl72A.Name = "lbl72A"
        Me.lbl72A.Size = New System.Drawing.Size(150, 20)
        Me.TabImportantInfo.Name = "TabImportantInfo"
        Me.TabImportantInfo.Text = "Important Info"
        Me.TabImportantInfo.AutoScroll = True
        Me.TabImportantInfo.Controls.Add(Me.Panel13)
        Me.TabImportantInfo.Controls.Add(Me.CmdDeleteGarn)
        Me.TabImportantInfo.Controls.Add(Me.PickerImportant5)
        Me.TabImportantInfo.Controls.Add(Me.PickerImportant2)
        Me.TabImportantInfo.Controls.Add(Me.PickerImportant3)
        Me.TabImportantInfo.Controls.Add(Me.PickerImportant4)
        Me.TabImportantInfo.Controls.Add(Me.PickerImportant6)
        Me.TabImportantInfo.Controls.Add(Me.PickerImportant7)
        Me.TabImportantInfo.Controls.Add(Me.PickerImportant1)
        Me.TabImportantInfo.Controls.Add(Me.txtAttorneyFees)
        Me.TabImportantInfo.Controls.Add(Me.Label74)
        Me.TabImportantInfo.Controls.Add(Me.txtCreditorFees)
        Me.TabImportantInfo.Controls.Add(Me.Label72)
        Me.TabImportantInfo.Controls.Add(Me.txtPreJudgmentInterest)
        Me.TabImportantInfo.Controls.Add(Me.Label75)
        Me.TabImportantInfo.Controls.Add(Me.Label76)
        Me.TabImportantInfo.Controls.Add(Me.cboDebtPool)
        Me.TabImportantInfo.Controls.Add(Me.lstWhoAssigned)
        Me.TabImportantInfo.Controls.Add(Me.lblDebtPool)
        Me.TabImportantInfo.Controls.Add(Me.Label571)
        Me.TabImportantInfo.Controls.Add(Me.txtLastContact)
        Me.TabImportantInfo.Controls.Add(Me.PickContactDate)
        Me.Panel13.Location = New System.Drawing.Point(4, 4)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(162, 30)
        Me.Panel13.AutoScroll = True
        Me.Panel13.Controls.Add(Me.Label73)
        Me.Label73.Location = New System.Drawing.Point(4, 4)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(150, 20)
        Me.CmdAddGarnishment.Location = New System.Drawing.Point(628, 723)
        Me.CmdAddGarnishment.Name = "CmdAddGarnishment"
        Me.CmdAddGarnishment.Size = New System.Drawing.Size(150, 23)
        Me.CmdAddGarnishment.Text = "Add Garnishment"
        Me.txtGarnishmentID.Location = New System.Drawing.Point(784, 723)
        Me.txtGarnishmentID.Name = "txtGarnishmentID"
        Me.txtGarnishmentID.Size = New System.Drawing.Size(150, 20)
        Me.chkActiveGarnishment.Location = New System.Drawing.Point(4, 751)
        Me.chkActiveGarnishment.Name = "chkActiveGarnishment"
        Me.chkActiveGarnishment.Size = New System.Drawing.Size(150, 20)
        Me.chkActiveGarnishment.Text = "Active Garnishment"
        Me.CmdDeleteGarn.Location = New System.Drawing.Point(172, 4)
        Me.CmdDeleteGarn.Name = "CmdDeleteGarn"
        Me.CmdDeleteGarn.Size = New System.Drawing.Size(150, 23)
        Me.CmdDeleteGarn.Text = "Delete Garn"
        Me.lstGarnishmentList.Location = New System.Drawing.Point(160, 751)
        Me.lstGarnishmentList.Name = "lstGarnishmentList"
        Me.lstGarnishmentList.Size = New System.Drawing.Size(310, 95)
        Me.PickerImportant5.Location = New System.Drawing.Point(328, 4)
        Me.PickerImportant5.Name = "PickerImportant5"
        Me.PickerImportant5.Size = New System.Drawing.Size(150, 20)
        Me.PickerImportant2.Location = New System.Drawing.Point(484, 4)
        Me.PickerImportant2.Name = "PickerImportant2"
        Me.PickerImportant2.Size = New System.Drawing.Size(150, 20)
        Me.PickerImportant3.Location = New System.Drawing.Point(640, 4)
        Me.PickerImportant3.Name = "PickerImportant3"
        Me.PickerImportant3.Size = New System.Drawing.Size(150, 20)
        Me.PickerImportant4.Location = New System.Drawing.Point(796, 4)
        Me.PickerImportant4.Name = "PickerImportant4"
        Me.PickerImportant4.Size = New System.Drawing.Size(150, 20)
        Me.PickerImportant6.Location = New System.Drawing.Point(4, 39)
        Me.PickerImportant6.Name = "PickerImportant6"
        Me.PickerImportant6.Size = New System.Drawing.Size(150, 20)
        Me.PickerImportant7.Location = New System.Drawing.Point(160, 39)
        Me.PickerImportant7.Name = "PickerImportant7"
        Me.PickerImportant7.Size = New System.Drawing.Size(150, 20)
        Me.PickerImportant1.Location = New System.Drawing.Point(316, 39)
        Me.PickerImportant1.Name = "PickerImportant1"
        Me.PickerImportant1.Size = New System.Drawing.Size(150, 20)
        Me.txtAttorneyFees.Location = New System.Drawing.Point(472, 39)
        Me.txtAttorneyFees.Name = "txtAttorneyFees"
        Me.txtAttorneyFees.Size = New System.Drawing.Size(150, 20)
        Me.Label74.Location = New System.Drawing.Point(628, 39)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(150, 20)
        Me.Label74.Text = "Creditor Fees"
        Me.txtCreditorFees.Location = New System.Drawing.Point(784, 39)
        Me.txtCreditorFees.Name = "txtCreditorFees"
        Me.txtCreditorFees.Size = New System.Drawing.Size(150, 20)
        Me.Label72.Location = New System.Drawing.Point(4, 64)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(171, 20)
        Me.Label72.Text = "Pre Judgment Interest"
        Me.txtPreJudgmentInterest.Location = New System.Drawing.Point(181, 64)
        Me.txtPreJudgmentInterest.Name = "txtPreJudgmentInterest"
        Me.txtPreJudgmentInterest.Size = New System.Drawing.Size(150, 20)
        Me.Label75.Location = New System.Drawing.Point(337, 64)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(150, 20)
        Me.txtDebtorAddress1.Location = New System.Drawing.Point(476, 751)
        Me.txtDebtorAddress1.Name = "txtDebtorAddress1"
        Me.txtDebtorAddress1.Size = New System.Drawing.Size(150, 20)
        Me.txtDebtorAddress3.Location = New System.Drawing.Point(632, 751)
        Me.txtDebtorAddress3.Name = "txtDebtorAddress3"
        Me.txtDebtorAddress3.Size = New System.Drawing.Size(150, 20)
        Me.txtDebtorAddress2.Location = New System.Drawing.Point(788, 751)
        Me.txtDebtorAddress2.Name = "txtDebtorAddress2"
        Me.txtDebtorAddress2.Size = New System.Drawing.Size(150, 20)
        Me.txtDebtorAddress4.Location = New System.Drawing.Point(4, 851)
        Me.txtDebtorAddress4.Name = "txtDebtorAddress4"
        Me.txtDebtorAddress4.Size = New System.Drawing.Size(150, 20)
        Me.chkSaveOnNext.Location = New System.Drawing.Point(628, 206)
        Me.chkSaveOnNext.Name = "chkSaveOnNext"
        Me.chkSaveOnNext.Size = New System.Drawing.Size(150, 20)
        Me.chkSaveOnNext.Text = "Save On Next"
        Me.chkSaveOnNext.Checked = True
        Me.chkSaveOnNext.Visible = False
        Me.cboReviewAssigned1.Location = New System.Drawing.Point(160, 254)
        Me.cboReviewAssigned1.Name = "cboReviewAssigned1"
        Me.cboReviewAssigned1.Size = New System.Drawing.Size(150, 21)
        Me.cboReviewAssigned3.Location = New System.Drawing.Point(316, 254)
        Me.cboReviewAssigned3.Name = "cboReviewAssigned3"
        Me.cboReviewAssigned3.Size = New System.Drawing.Size(150, 21)
        Me.cboReviewAssigned2.Location = New System.Drawing.Point(472, 254)
        Me.cboReviewAssigned2.Name = "cboReviewAssigned2"
        Me.cboReviewAssigned2.Size = New System.Drawing.Size(150, 21)
        Me.cboReviewAssigned4.Location = New System.Drawing.Point(628, 254)
        Me.cboReviewAssigned4.Name = "cboReviewAssigned4"
        Me.cboReviewAssigned4.Size = New System.Drawing.Size(150, 21)
        Me.cboReviewAssigned5.Location = New System.Drawing.Point(784, 254)
        Me.cboReviewAssigned5.Name = "cboReviewAssigned5"
        Me.cboReviewAssigned5.Size = New System.Drawing.Size(150, 21)
        Me.cboReviewAssigned9.Location = New System.Drawing.Point(4, 282)
        Me.cboReviewAssigned9.Name = "cboReviewAssigned9"
        Me.cboReviewAssigned9.Size = New System.Drawing.Size(150, 21)
        Me.cboReviewAssigned8.Location = New System.Drawing.Point(160, 282)
        Me.cboReviewAssigned8.Name = "cboReviewAssigned8"
        Me.cboReviewAssigned8.Size = New System.Drawing.Size(150, 21)
        Me.cboReviewAssigned7.Location = New System.Drawing.Point(316, 282)
        Me.cboReviewAssigned7.Name = "cboReviewAssigned7"
        Me.cboReviewAssigned7.Size = New System.Drawing.Size(150, 21)
        Me.cboReviewAssigned6.Location = New System.Drawing.Point(472, 282)
        Me.cboReviewAssigned6.Name = "cboReviewAssigned6"
        Me.cboReviewAssigned6.Size = New System.Drawing.Size(150, 21)
        Me.cboReviewAssigned10.Location = New System.Drawing.Point(628, 282)
        Me.cboReviewAssigned10.Name = "cboReviewAssigned10"
        Me.cboReviewAssigned10.Size = New System.Drawing.Size(150, 21)
        Me.Label76.Location = New System.Drawing.Point(493, 64)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(150, 20)
        Me.Panel14.Location = New System.Drawing.Point(4, 4)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(630, 533)
        Me.Panel14.AutoScroll = True
        Me.Panel14.Controls.Add(Me.txtNonExpenseDate14)
        Me.Panel14.Controls.Add(Me.txtNonExpenseMemo14)
        Me.Panel14.Controls.Add(Me.txtNonExpenseAmount14)
        Me.Panel14.Controls.Add(Me.txtNonExpenseDate13)
        Me.Panel14.Controls.Add(Me.txtNonExpenseMemo13)
        Me.Panel14.Controls.Add(Me.txtNonExpenseAmount13)
        Me.Panel14.Controls.Add(Me.txtNonExpenseDate12)
        Me.Panel14.Controls.Add(Me.txtNonExpenseMemo12)
        Me.Panel14.Controls.Add(Me.txtNonExpenseAmount12)
        Me.Panel14.Controls.Add(Me.txtNonExpenseDate11)
        Me.Panel14.Controls.Add(Me.txtNonExpenseMemo11)
        Me.Panel14.Controls.Add(Me.txtNonExpenseAmount11)
        Me.Panel14.Controls.Add(Me.txtNonExpenseDate10)
        Me.Panel14.Controls.Add(Me.txtNonExpenseMemo10)
        Me.Panel14.Controls.Add(Me.txtNonExpenseAmount10)
        Me.Panel14.Controls.Add(Me.txtNonExpenseDate9)
        Me.Panel14.Controls.Add(Me.txtNonExpenseMemo9)
        Me.Panel14.Controls.Add(Me.txtNonExpenseAmount9)
        Me.Panel14.Controls.Add(Me.Label79)
        Me.Panel14.Controls.Add(Me.Label81)
        Me.Panel14.Controls.Add(Me.Label99)
        Me.Panel14.Controls.Add(Me.Label100)
        Me.Panel14.Controls.Add(Me.Label101)
        Me.Panel14.Controls.Add(Me.txtNonExpenseMemo1)
        Me.Panel14.Controls.Add(Me.txtNonExpenseMemo2)
        Me.Panel14.Controls.Add(Me.lblTotalNonExpenses)
        Me.Panel14.Controls.Add(Me.txtNonExpenseMemo3)
        Me.Panel14.Controls.Add(Me.Label105)
        Me.Panel14.Controls.Add(Me.txtNonExpenseMemo4)
        Me.Panel14.Controls.Add(Me.Label106)
        Me.Panel14.Controls.Add(Me.txtNonExpenseMemo5)
        Me.Panel14.Controls.Add(Me.Label131)
        Me.Panel14.Controls.Add(Me.txtNonExpenseMemo6)
        Me.Panel14.Controls.Add(Me.Label136)
        Me.Panel14.Controls.Add(Me.txtNonExpenseMemo7)
        Me.Panel14.Controls.Add(Me.txtNonExpenseDate8)
        Me.Panel14.Controls.Add(Me.txtNonExpenseMemo8)
        Me.Panel14.Controls.Add(Me.txtNonExpenseDate7)
        Me.Panel14.Controls.Add(Me.txtNonExpenseAmount1)
        Me.Panel14.Controls.Add(Me.txtNonExpenseDate6)
        Me.Panel14.Controls.Add(Me.txtNonExpenseAmount2)
        Me.Panel14.Controls.Add(Me.txtNonExpenseDate5)
        Me.Panel14.Controls.Add(Me.txtNonExpenseAmount3)
        Me.Panel14.Controls.Add(Me.txtNonExpenseDate4)
        Me.Panel14.Controls.Add(Me.txtNonExpenseAmount4)
        Me.Panel14.Controls.Add(Me.txtNonExpenseDate3)
        Me.Panel14.Controls.Add(Me.txtNonExpenseAmount5)
        Me.Panel14.Controls.Add(Me.txtNonExpenseDate2)
        Me.Panel14.Controls.Add(Me.txtNonExpenseAmount6)
        Me.Panel14.Controls.Add(Me.txtNonExpenseDate1)
        Me.Panel14.Controls.Add(Me.txtNonExpenseAmount7)
        Me.Panel14.Controls.Add(Me.txtNonExpenseAmount8)
        Me.Panel14.Controls.Add(Me.PickNonExpenseDate1)
        Me.Panel14.Controls.Add(Me.PickNonExpenseDate2)
        Me.Panel14.Controls.Add(Me.PickNonExpenseDate3)
        Me.Panel14.Controls.Add(Me.PickNonExpenseDate4)
        Me.Panel14.Controls.Add(Me.PickNonExpenseDate5)
        Me.Panel14.Controls.Add(Me.PickNonExpenseDate6)
        Me.Panel14.Controls.Add(Me.PickNonExpenseDate14)
        Me.Panel14.Controls.Add(Me.PickNonExpenseDate13)
        Me.Panel14.Controls.Add(Me.PickNonExpenseDate12)
        Me.Panel14.Controls.Add(Me.PickNonExpenseDate11)
        Me.Panel14.Controls.Add(Me.PickNonExpenseDate10)
        Me.Panel14.Controls.Add(Me.PickNonExpenseDate9)
        Me.Panel14.Controls.Add(Me.PickNonExpenseDate8)
        Me.Panel14.Controls.Add(Me.PickNonExpenseDate7)
        Me.Panel14.Controls.Add(Me.cboNonExpenseMemo01)
        Me.Panel14.Controls.Add(Me.cboNonExpenseMemo02)
        Me.Panel14.Controls.Add(Me.cboNonExpenseMemo03)
        Me.Panel14.Controls.Add(Me.cboNonExpenseMemo04)
        Me.Panel14.Controls.Add(Me.cboNonExpenseMemo05)
        Me.Panel14.Controls.Add(Me.cboNonExpenseMemo06)
        Me.Panel14.Controls.Add(Me.cboNonExpenseMemo07)
        Me.Panel14.Controls.Add(Me.cboNonExpenseMemo08)
        Me.Panel14.Controls.Add(Me.cboNonExpenseMemo09)
        Me.Panel14.Controls.Add(Me.cboNonExpenseMemo10)
        Me.Panel14.Controls.Add(Me.cboNonExpenseMemo11)
        Me.Panel14.Controls.Add(Me.cboNonExpenseMemo12)
        Me.Panel14.Controls.Add(Me.cboNonExpenseMemo13)
        Me.Panel14.Controls.Add(Me.cboNonExpenseMemo14)
        Me.txtNonExpenseDate14.Location = New System.Drawing.Point(4, 4)
        Me.txtNonExpenseDate14.Name = "txtNonExpenseDate14"
        Me.txtNonExpenseDate14.Size = New System.Drawing.Size(150, 20)
        Me.txtNonExpenseMemo14.Location = New System.Drawing.Point(160, 4)
        Me.txtNonExpenseMemo14.Name = "txtNonExpenseMemo14"
        Me.txtNonExpenseMemo14.Size = New System.Drawing.Size(150, 20)
        Me.txtNonExpenseAmount14.Location = New System.Drawing.Point(316, 4)
        Me.txtNonExpenseAmount14.Name = "txtNonExpenseAmount14"
        Me.txtNonExpenseAmount14.Size = New System.Drawing.Size(150, 20)
        Me.txtNonExpenseDate13.Location = New System.Drawing.Point(472, 4)
        Me.txtNonExpenseDate13.Name = "txtNonExpenseDate13"
        Me.txtNonExpenseDate13.Size = New System.Drawing.Size(150, 20)
        Me.txtNonExpenseMemo13.Location = New System.Drawing.Point(4, 29)
        Me.txtNonExpenseMemo13.Name = "txtNonExpenseMemo13"
        Me.txtNonExpenseMemo13.Size = New System.Drawing.Size(150, 20)
        Me.txtNonExpenseAmount13.Location = New System.Drawing.Point(160, 29)
        Me.txtNonExpenseAmount13.Name = "txtNonExpenseAmount13"
        Me.txtNonExpenseAmount13.Size = New System.Drawing.Size(150, 20)
        Me.txtNonExpenseDate12.Location = New System.Drawing.Point(316, 29)
        Me.txtNonExpenseDate12.Name = "txtNonExpenseDate12"
        Me.txtNonExpenseDate12.Size = New System.Drawing.Size(150, 20)
        Me.txtNonExpenseMemo12.Location = New System.Drawing.Point(472, 29)
        Me.txtNonExpenseMemo12.Name = "txtNonExpenseMemo12"
        Me.txtNonExpenseMemo12.Size = New System.Drawing.Size(150, 20)
        Me.txtNonExpenseAmount12.Location = New System.Drawing.Point(4, 54)
        Me.txtNonExpenseAmount12.Name = "txtNonExpenseAmount12"
        Me.txtNonExpenseAmount12.Size = New System.Drawing.Size(150, 20)
        Me.txtNonExpenseDate11.Location = New System.Drawing.Point(160, 54)
        Me.txtNonExpenseDate11.Name = "txtNonExpenseDate11"
        Me.txtNonExpenseDate11.Size = New System.Drawing.Size(150, 20)
        Me.txtNonExpenseMemo11.Location = New System.Drawing.Point(316, 54)
        Me.txtNonExpenseMemo11.Name = "txtNonExpenseMemo11"
        Me.txtNonExpenseMemo11.Size = New System.Drawing.Size(150, 20)
        Me.txtNonExpenseAmount11.Location = New System.Drawing.Point(472, 54)
        Me.txtNonExpenseAmount11.Name = "txtNonExpenseAmount11"
        Me.txtNonExpenseAmount11.Size = New System.Drawing.Size(150, 20)
        Me.txtNonExpenseDate10.Location = New System.Drawing.Point(4, 79)
        Me.txtNonExpenseDate10.Name = "txtNonExpenseDate10"
        Me.txtNonExpenseDate10.Size = New System.Drawing.Size(150, 20)
        Me.txtNonExpenseMemo10.Location = New System.Drawing.Point(160, 79)
        Me.txtNonExpenseMemo10.Name = "txtNonExpenseMemo10"
        Me.txtNonExpenseMemo10.Size = New System.Drawing.Size(150, 20)
        Me.txtNonExpenseAmount10.Location = New System.Drawing.Point(316, 79)
        Me.txtNonExpenseAmount10.Name = "txtNonExpenseAmount10"
        Me.txtNonExpenseAmount10.Size = New System.Drawing.Size(150, 20)
        Me.txtNonExpenseDate9.Location = New System.Drawing.Point(472, 79)
        Me.txtNonExpenseDate9.Name = "txtNonExpenseDate9"
        Me.txtNonExpenseDate9.Size = New System.Drawing.Size(150, 20)
        Me.txtNonExpenseMemo9.Location = New System.Drawing.Point(4, 104)
        Me.txtNonExpenseMemo9.Name = "txtNonExpenseMemo9"
        Me.txtNonExpenseMemo9.Size = New System.Drawing.Size(150, 20)
        Me.txtNonExpenseAmount9.Location = New System.Drawing.Point(160, 104)
        Me.txtNonExpenseAmount9.Name = "txtNonExpenseAmount9"
        Me.txtNonExpenseAmount9.Size = New System.Drawing.Size(150, 20)
        Me.Label79.Location = New System.Drawing.Point(316, 104)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(150, 20)
        Me.Label81.Location = New System.Drawing.Point(472, 104)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(150, 20)
        Me.Label99.Location = New System.Drawing.Point(4, 129)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(150, 20)
        Me.Label100.Location = New System.Drawing.Point(160, 129)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(150, 20)
        Me.Label101.Location = New System.Drawing.Point(316, 129)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(150, 20)
        Me.Label101.Text = "Non Expense Memo 1"
        Me.txtNonExpenseMemo1.Location = New System.Drawing.Point(472, 129)
        Me.txtNonExpenseMemo1.Name = "txtNonExpenseMemo1"
        Me.txtNonExpenseMemo1.Size = New System.Drawing.Size(150, 20)
        Me.txtNonExpenseMemo2.Location = New System.Drawing.Point(4, 154)
        Me.txtNonExpenseMemo2.Name = "txtNonExpenseMemo2"
        Me.txtNonExpenseMemo2.Size = New System.Drawing.Size(150, 20)
        Me.lblTotalNonExpenses.Location = New System.Drawing.Point(160, 154)
        Me.lblTotalNonExpenses.Name = "lblTotalNonExpenses"
        Me.lblTotalNonExpenses.Size = New System.Drawing.Size(150, 20)
        Me.lblTotalNonExpenses.Text = "Total Non Expenses"
        Me.txtNonExpenseMemo3.Location = New System.Drawing.Point(316, 154)
        Me.txtNonExpenseMemo3.Name = "txtNonExpenseMemo3"
        Me.txtNonExpenseMemo3.Size = New System.Drawing.Size(150, 20)
        Me.Label105.Location = New System.Drawing.Point(4, 179)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(150, 20)
        Me.Label105.Text = "Non Expense Memo 4"
        Me.txtNonExpenseMemo4.Location = New System.Drawing.Point(160, 179)
        Me.txtNonExpenseMemo4.Name = "txtNonExpenseMemo4"
        Me.txtNonExpenseMemo4.Size = New System.Drawing.Size(150, 20)
        Me.Label106.Location = New System.Drawing.Point(316, 179)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(150, 20)
        Me.Label106.Text = "Non Expense Memo 5"
        Me.txtNonExpenseMemo5.Location = New System.Drawing.Point(472, 179)
        Me.txtNonExpenseMemo5.Name = "txtNonExpenseMemo5"
        Me.txtNonExpenseMemo5.Size = New System.Drawing.Size(150, 20)
        Me.Label131.Location = New System.Drawing.Point(4, 204)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(150, 20)
        Me.Label131.Text = "Non Expense Memo 6"
        Me.txtNonExpenseMemo6.Location = New System.Drawing.Point(160, 204)
        Me.txtNonExpenseMemo6.Name = "txtNonExpenseMemo6"
        Me.txtNonExpenseMemo6.Size = New System.Drawing.Size(150, 20)
        Me.Label136.Location = New System.Drawing.Point(316, 204)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(150, 20)
        Me.Label136.Text = "Non Expense Memo 7"
        Me.txtNonExpenseMemo7.Location = New System.Drawing.Point(472, 204)
        Me.txtNonExpenseMemo7.Name = "txtNonExpenseMemo7"
        Me.txtNonExpenseMemo7.Size = New System.Drawing.Size(150, 20)
        Me.txtNonExpenseDate8.Location = New System.Drawing.Point(4, 229)
        Me.txtNonExpenseDate8.Name = "txtNonExpenseDate8"
        Me.txtNonExpenseDate8.Size = New System.Drawing.Size(150, 20)
        Me.txtNonExpenseMemo8.Location = New System.Drawing.Point(160, 229)
        Me.txtNonExpenseMemo8.Name = "txtNonExpenseMemo8"
        Me.txtNonExpenseMemo8.Size = New System.Drawing.Size(150, 20)
        Me.txtNonExpenseDate7.Location = New System.Drawing.Point(316, 229)
        Me.txtNonExpenseDate7.Name = "txtNonExpenseDate7"
        Me.txtNonExpenseDate7.Size = New System.Drawing.Size(150, 20)
        Me.txtNonExpenseAmount1.Location = New System.Drawing.Point(472, 229)
        Me.txtNonExpenseAmount1.Name = "txtNonExpenseAmount1"
        Me.txtNonExpenseAmount1.Size = New System.Drawing.Size(150, 20)
        Me.txtNonExpenseDate6.Location = New System.Drawing.Point(4, 254)
        Me.txtNonExpenseDate6.Name = "txtNonExpenseDate6"
        Me.txtNonExpenseDate6.Size = New System.Drawing.Size(150, 20)
        Me.txtNonExpenseAmount2.Location = New System.Drawing.Point(160, 254)
        Me.txtNonExpenseAmount2.Name = "txtNonExpenseAmount2"
        Me.txtNonExpenseAmount2.Size = New System.Drawing.Size(150, 20)
        Me.txtNonExpenseDate5.Location = New System.Drawing.Point(316, 254)
        Me.txtNonExpenseDate5.Name = "txtNonExpenseDate5"
        Me.txtNonExpenseDate5.Size = New System.Drawing.Size(150, 20)
        Me.txtNonExpenseAmount3.Location = New System.Drawing.Point(472, 254)
        Me.txtNonExpenseAmount3.Name = "txtNonExpenseAmount3"
        Me.txtNonExpenseAmount3.Size = New System.Drawing.Size(150, 20)
        Me.txtNonExpenseDate4.Location = New System.Drawing.Point(4, 279)
        Me.txtNonExpenseDate4.Name = "txtNonExpenseDate4"
        Me.txtNonExpenseDate4.Size = New System.Drawing.Size(150, 20)
        Me.txtNonExpenseAmount4.Location = New System.Drawing.Point(160, 279)
        Me.txtNonExpenseAmount4.Name = "txtNonExpenseAmount4"
        Me.txtNonExpenseAmount4.Size = New System.Drawing.Size(150, 20)
        Me.txtNonExpenseDate3.Location = New System.Drawing.Point(316, 279)
        Me.txtNonExpenseDate3.Name = "txtNonExpenseDate3"
        Me.txtNonExpenseDate3.Size = New System.Drawing.Size(150, 20)
        Me.txtNonExpenseAmount5.Location = New System.Drawing.Point(472, 279)
        Me.txtNonExpenseAmount5.Name = "txtNonExpenseAmount5"
        Me.txtNonExpenseAmount5.Size = New System.Drawing.Size(150, 20)
        Me.txtNonExpenseDate2.Location = New System.Drawing.Point(4, 304)
        Me.txtNonExpenseDate2.Name = "txtNonExpenseDate2"
        Me.txtNonExpenseDate2.Size = New System.Drawing.Size(150, 20)
        Me.txtNonExpenseAmount6.Location = New System.Drawing.Point(160, 304)
        Me.txtNonExpenseAmount6.Name = "txtNonExpenseAmount6"
        Me.txtNonExpenseAmount6.Size = New System.Drawing.Size(150, 20)
        Me.txtNonExpenseDate1.Location = New System.Drawing.Point(316, 304)
        Me.txtNonExpenseDate1.Name = "txtNonExpenseDate1"
        Me.txtNonExpenseDate1.Size = New System.Drawing.Size(150, 20)
        Me.txtNonExpenseAmount7.Location = New System.Drawing.Point(472, 304)
        Me.txtNonExpenseAmount7.Name = "txtNonExpenseAmount7"
        Me.txtNonExpenseAmount7.Size = New System.Drawing.Size(150, 20)
        Me.txtNonExpenseAmount8.Location = New System.Drawing.Point(4, 329)
        Me.txtNonExpenseAmount8.Name = "txtNonExpenseAmount8"
        Me.txtNonExpenseAmount8.Size = New System.Drawing.Size(150, 20)
        Me.rdoClosed.Location = New System.Drawing.Point(784, 206)
        Me.rdoClosed.Name = "rdoClosed"
        Me.rdoClosed.AutoCheck = False
        Me.rdoClosed.Size = New System.Drawing.Size(150, 20)
        Me.rdoClosed.Text = "Closed"
        Me.cmdSend1.Location = New System.Drawing.Point(472, 870)
        Me.cmdSend1.Name = "cmdSend1"
        Me.cmdSend1.Size = New System.Drawing.Size(150, 23)
        Me.cmdSend1.Text = "Send 1"
        Me.cmdSend2.Location = New System.Drawing.Point(160, 645)
        Me.cmdSend2.Name = "cmdSend2"
        Me.cmdSend2.Size = New System.Drawing.Size(150, 23)
        Me.cmdSend2.Text = "Send 2"
        Me.Label103.Location = New System.Drawing.Point(160, 851)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(164, 20)
        Me.Label103.Text = "Garnishee Id Numbers"
        Me.lstGarnisheeIdNumbers.Location = New System.Drawing.Point(330, 851)
        Me.lstGarnisheeIdNumbers.Name = "lstGarnisheeIdNumbers"
        Me.lstGarnisheeIdNumbers.Size = New System.Drawing.Size(310, 95)
        Me.txtDebtorID1.Location = New System.Drawing.Point(646, 851)
        Me.txtDebtorID1.Name = "txtDebtorID1"
        Me.txtDebtorID1.Size = New System.Drawing.Size(150, 20)
        Me.txtDebtorID4.Location = New System.Drawing.Point(802, 851)
        Me.txtDebtorID4.Name = "txtDebtorID4"
        Me.txtDebtorID4.Size = New System.Drawing.Size(150, 20)
        Me.txtDebtorID3.Location = New System.Drawing.Point(4, 951)
        Me.txtDebtorID3.Name = "txtDebtorID3"
        Me.txtDebtorID3.Size = New System.Drawing.Size(150, 20)
        Me.txtDebtorID2.Location = New System.Drawing.Point(160, 951)
        Me.txtDebtorID2.Name = "txtDebtorID2"
        Me.txtDebtorID2.Size = New System.Drawing.Size(150, 20)
        Me.PickExpenseDate1.Location = New System.Drawing.Point(160, 795)
        Me.PickExpenseDate1.Name = "PickExpenseDate1"
        Me.PickExpenseDate1.Size = New System.Drawing.Size(150, 20)
        Me.PickNonExpenseDate1.Location = New System.Drawing.Point(160, 329)
        Me.PickNonExpenseDate1.Name = "PickNonExpenseDate1"
        Me.PickNonExpenseDate1.Size = New System.Drawing.Size(150, 20)
        Me.PickNonExpenseDate2.Location = New System.Drawing.Point(316, 329)
        Me.PickNonExpenseDate2.Name = "PickNonExpenseDate2"
        Me.PickNonExpenseDate2.Size = New System.Drawing.Size(150, 20)
        Me.PickNonExpenseDate3.Location = New System.Drawing.Point(472, 329)
        Me.PickNonExpenseDate3.Name = "PickNonExpenseDate3"
        Me.PickNonExpenseDate3.Size = New System.Drawing.Size(150, 20)
        Me.PickNonExpenseDate4.Location = New System.Drawing.Point(4, 354)
        Me.PickNonExpenseDate4.Name = "PickNonExpenseDate4"
        Me.PickNonExpenseDate4.Size = New System.Drawing.Size(150, 20)
        Me.PickNonExpenseDate5.Location = New System.Drawing.Point(160, 354)
        Me.PickNonExpenseDate5.Name = "PickNonExpenseDate5"
        Me.PickNonExpenseDate5.Size = New System.Drawing.Size(150, 20)
        Me.PickNonExpenseDate6.Location = New System.Drawing.Point(316, 354)
        Me.PickNonExpenseDate6.Name = "PickNonExpenseDate6"
        Me.PickNonExpenseDate6.Size = New System.Drawing.Size(150, 20)
        Me.PickNonExpenseDate14.Location = New System.Drawing.Point(472, 354)
        Me.PickNonExpenseDate14.Name = "PickNonExpenseDate14"
        Me.PickNonExpenseDate14.Size = New System.Drawing.Size(150, 20)
        Me.PickNonExpenseDate13.Location = New System.Drawing.Point(4, 379)
        Me.PickNonExpenseDate13.Name = "PickNonExpenseDate13"
        Me.PickNonExpenseDate13.Size = New System.Drawing.Size(150, 20)
        Me.PickNonExpenseDate12.Location = New System.Drawing.Point(160, 379)
        Me.PickNonExpenseDate12.Name = "PickNonExpenseDate12"
        Me.PickNonExpenseDate12.Size = New System.Drawing.Size(150, 20)
        Me.PickNonExpenseDate11.Location = New System.Drawing.Point(316, 379)
        Me.PickNonExpenseDate11.Name = "PickNonExpenseDate11"
        Me.PickNonExpenseDate11.Size = New System.Drawing.Size(150, 20)
        Me.PickExpenseDate18.Location = New System.Drawing.Point(316, 795)
        Me.PickExpenseDate18.Name = "PickExpenseDate18"
        Me.PickExpenseDate18.Size = New System.Drawing.Size(150, 20)
        Me.PickExpenseDate17.Location = New System.Drawing.Point(472, 795)
        Me.PickExpenseDate17.Name = "PickExpenseDate17"
        Me.PickExpenseDate17.Size = New System.Drawing.Size(150, 20)
        Me.PickExpenseDate16.Location = New System.Drawing.Point(628, 795)
        Me.PickExpenseDate16.Name = "PickExpenseDate16"
        Me.PickExpenseDate16.Size = New System.Drawing.Size(150, 20)
        Me.PickExpenseDate15.Location = New System.Drawing.Point(784, 795)
        Me.PickExpenseDate15.Name = "PickExpenseDate15"
        Me.PickExpenseDate15.Size = New System.Drawing.Size(150, 20)
        Me.PickExpenseDate14.Location = New System.Drawing.Point(4, 820)
        Me.PickExpenseDate14.Name = "PickExpenseDate14"
        Me.PickExpenseDate14.Size = New System.Drawing.Size(150, 20)
        Me.PickNonExpenseDate10.Location = New System.Drawing.Point(472, 379)
        Me.PickNonExpenseDate10.Name = "PickNonExpenseDate10"
        Me.PickNonExpenseDate10.Size = New System.Drawing.Size(150, 20)
        Me.PickExpenseDate13.Location = New System.Drawing.Point(160, 820)
        Me.PickExpenseDate13.Name = "PickExpenseDate13"
        Me.PickExpenseDate13.Size = New System.Drawing.Size(150, 20)
        Me.PickNonExpenseDate9.Location = New System.Drawing.Point(4, 404)
        Me.PickNonExpenseDate9.Name = "PickNonExpenseDate9"
        Me.PickNonExpenseDate9.Size = New System.Drawing.Size(150, 20)
        Me.PickExpenseDate12.Location = New System.Drawing.Point(316, 820)
        Me.PickExpenseDate12.Name = "PickExpenseDate12"
        Me.PickExpenseDate12.Size = New System.Drawing.Size(150, 20)
        Me.PickExpenseDate11.Location = New System.Drawing.Point(472, 820)
        Me.PickExpenseDate11.Name = "PickExpenseDate11"
        Me.PickExpenseDate11.Size = New System.Drawing.Size(150, 20)
        Me.PickExpenseDate10.Location = New System.Drawing.Point(628, 820)
        Me.PickExpenseDate10.Name = "PickExpenseDate10"
        Me.PickExpenseDate10.Size = New System.Drawing.Size(150, 20)
        Me.PickNonExpenseDate8.Location = New System.Drawing.Point(160, 404)
        Me.PickNonExpenseDate8.Name = "PickNonExpenseDate8"
        Me.PickNonExpenseDate8.Size = New System.Drawing.Size(150, 20)
        Me.PickNonExpenseDate7.Location = New System.Drawing.Point(316, 404)
        Me.PickNonExpenseDate7.Name = "PickNonExpenseDate7"
        Me.PickNonExpenseDate7.Size = New System.Drawing.Size(150, 20)
        Me.PickExpenseDate9.Location = New System.Drawing.Point(784, 820)
        Me.PickExpenseDate9.Name = "PickExpenseDate9"
        Me.PickExpenseDate9.Size = New System.Drawing.Size(150, 20)
        Me.PickExpenseDate8.Location = New System.Drawing.Point(4, 845)
        Me.PickExpenseDate8.Name = "PickExpenseDate8"
        Me.PickExpenseDate8.Size = New System.Drawing.Size(150, 20)
        Me.PickExpenseDate7.Location = New System.Drawing.Point(160, 845)
        Me.PickExpenseDate7.Name = "PickExpenseDate7"
        Me.PickExpenseDate7.Size = New System.Drawing.Size(150, 20)
        Me.PickExpenseDate6.Location = New System.Drawing.Point(316, 845)
        Me.PickExpenseDate6.Name = "PickExpenseDate6"
        Me.PickExpenseDate6.Size = New System.Drawing.Size(150, 20)
        Me.PickExpenseDate5.Location = New System.Drawing.Point(472, 845)
        Me.PickExpenseDate5.Name = "PickExpenseDate5"
        Me.PickExpenseDate5.Size = New System.Drawing.Size(150, 20)
        Me.PickExpenseDate4.Location = New System.Drawing.Point(628, 845)
        Me.PickExpenseDate4.Name = "PickExpenseDate4"
        Me.PickExpenseDate4.Size = New System.Drawing.Size(150, 20)
        Me.PickExpenseDate3.Location = New System.Drawing.Point(784, 845)
        Me.PickExpenseDate3.Name = "PickExpenseDate3"
        Me.PickExpenseDate3.Size = New System.Drawing.Size(150, 20)
        Me.PickExpenseDate2.Location = New System.Drawing.Point(4, 870)
        Me.PickExpenseDate2.Name = "PickExpenseDate2"
        Me.PickExpenseDate2.Size = New System.Drawing.Size(150, 20)
        Me.PickEndDate.Location = New System.Drawing.Point(316, 951)
        Me.PickEndDate.Name = "PickEndDate"
        Me.PickEndDate.Size = New System.Drawing.Size(150, 20)
        Me.PickStartDate.Location = New System.Drawing.Point(472, 951)
        Me.PickStartDate.Name = "PickStartDate"
        Me.PickStartDate.Size = New System.Drawing.Size(150, 20)
        Me.chkDeleteSReview.Location = New System.Drawing.Point(784, 282)
        Me.chkDeleteSReview.Name = "chkDeleteSReview"
        Me.chkDeleteSReview.Size = New System.Drawing.Size(150, 20)
        Me.chkDeleteSReview.Text = "Delete SReview"
        Me.chkDeleteD2Review.Location = New System.Drawing.Point(4, 308)
        Me.chkDeleteD2Review.Name = "chkDeleteD2Review"
        Me.chkDeleteD2Review.Size = New System.Drawing.Size(150, 20)
        Me.chkDeleteD2Review.Text = "Delete D 2Review"
        Me.chkDeleteD1Review.Location = New System.Drawing.Point(160, 308)
        Me.chkDeleteD1Review.Name = "chkDeleteD1Review"
        Me.chkDeleteD1Review.Size = New System.Drawing.Size(150, 20)
        Me.chkDeleteD1Review.Text = "Delete D 1Review"
        Me.Label142.Location = New System.Drawing.Point(316, 308)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(150, 20)
        Me.Label141.Location = New System.Drawing.Point(472, 308)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(150, 20)
        Me.Label140.Location = New System.Drawing.Point(628, 308)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(150, 20)
        Me.Label137.Location = New System.Drawing.Point(784, 308)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(150, 20)
        Me.Label215.Location = New System.Drawing.Point(4, 333)
        Me.Label215.Name = "Label215"
        Me.Label215.Size = New System.Drawing.Size(150, 20)
        Me.Label214.Location = New System.Drawing.Point(160, 333)
        Me.Label214.Name = "Label214"
        Me.Label214.Size = New System.Drawing.Size(150, 20)
        Me.Label216.Location = New System.Drawing.Point(316, 333)
        Me.Label216.Name = "Label216"
        Me.Label216.Size = New System.Drawing.Size(150, 20)
        Me.tabSearches.Name = "tabSearches"
        Me.tabSearches.Text = "Searches"
        Me.tabSearches.AutoScroll = True
        Me.tabSearches.Controls.Add(Me.Label218)
        Me.tabSearches.Controls.Add(Me.lstSearches1)
        Me.tabSearches.Controls.Add(Me.PanelSearches1)
        Me.TabSearches2.Name = "TabSearches2"
        Me.TabSearches2.Text = "Searches 2"
        Me.TabSearches2.AutoScroll = True
        Me.TabSearches2.Controls.Add(Me.Label272)
        Me.TabSearches2.Controls.Add(Me.Label273)
        Me.TabSearches2.Controls.Add(Me.Label371)
        Me.TabSearches2.Controls.Add(Me.Label274)
        Me.TabSearches2.Controls.Add(Me.Label374)
        Me.TabSearches2.Controls.Add(Me.Label373)
        Me.TabSearches2.Controls.Add(Me.Label383)
        Me.TabSearches2.Controls.Add(Me.Label382)
        Me.TabSearches2.Controls.Add(Me.Label395)
        Me.TabSearches2.Controls.Add(Me.Label386)
        Me.TabSearches2.Controls.Add(Me.Label384)
        Me.TabSearches2.Controls.Add(Me.Label396)
        Me.TabSearches2.Controls.Add(Me.Label398)
        Me.TabSearches2.Controls.Add(Me.TxtWorkDate)
        Me.TabSearches2.Controls.Add(Me.Label399)
        Me.TabSearches2.Controls.Add(Me.Label400)
        Me.TabSearches2.Controls.Add(Me.Label401)
        Me.TabSearches2.Controls.Add(Me.Label402)
        Me.TabSearches2.Controls.Add(Me.Label403)
        Me.TabSearches2.Controls.Add(Me.Label406)
        Me.TabSearches2.Controls.Add(Me.Label405)
        Me.TabSearches2.Controls.Add(Me.lstSearches2)
        Me.TabSearches2.Controls.Add(Me.PanelSearches2)
        Me.cboDebtPool.Location = New System.Drawing.Point(649, 64)
        Me.cboDebtPool.Name = "cboDebtPool"
        Me.cboDebtPool.Size = New System.Drawing.Size(150, 21)
        Me.lstWhoAssigned.Location = New System.Drawing.Point(805, 64)
        Me.lstWhoAssigned.Name = "lstWhoAssigned"
        Me.lstWhoAssigned.Size = New System.Drawing.Size(150, 21)
        Me.lstWhoAssigned.Enabled = False
        Me.Label218.Location = New System.Drawing.Point(172, 4)
        Me.Label218.Name = "Label218"
        Me.Label218.Size = New System.Drawing.Size(150, 20)
        Me.lblDebtPool.Location = New System.Drawing.Point(4, 90)
        Me.lblDebtPool.Name = "lblDebtPool"
        Me.lblDebtPool.Size = New System.Drawing.Size(150, 20)
        Me.lblDebtPool.Text = "Debt Pool"
        Me.Label272.Location = New System.Drawing.Point(172, 4)
        Me.Label272.Name = "Label272"
        Me.Label272.Size = New System.Drawing.Size(150, 20)
        Me.Label273.Location = New System.Drawing.Point(328, 4)
        Me.Label273.Name = "Label273"
        Me.Label273.Size = New System.Drawing.Size(150, 20)
        Me.Label371.Location = New System.Drawing.Point(484, 4)
        Me.Label371.Name = "Label371"
        Me.Label371.Size = New System.Drawing.Size(150, 20)
        Me.Label274.Location = New System.Drawing.Point(640, 4)
        Me.Label274.Name = "Label274"
        Me.Label274.Size = New System.Drawing.Size(150, 20)
        Me.Label374.Location = New System.Drawing.Point(796, 4)
        Me.Label374.Name = "Label374"
        Me.Label374.Size = New System.Drawing.Size(150, 20)
        Me.Label373.Location = New System.Drawing.Point(4, 39)
        Me.Label373.Name = "Label373"
        Me.Label373.Size = New System.Drawing.Size(150, 20)
        Me.Label383.Location = New System.Drawing.Point(160, 39)
        Me.Label383.Name = "Label383"
        Me.Label383.Size = New System.Drawing.Size(150, 20)
        Me.Label382.Location = New System.Drawing.Point(316, 39)
        Me.Label382.Name = "Label382"
        Me.Label382.Size = New System.Drawing.Size(150, 20)
        Me.Label395.Location = New System.Drawing.Point(472, 39)
        Me.Label395.Name = "Label395"
        Me.Label395.Size = New System.Drawing.Size(150, 20)
        Me.Label386.Location = New System.Drawing.Point(628, 39)
        Me.Label386.Name = "Label386"
        Me.Label386.Size = New System.Drawing.Size(150, 20)
        Me.Label384.Location = New System.Drawing.Point(784, 39)
        Me.Label384.Name = "Label384"
        Me.Label384.Size = New System.Drawing.Size(150, 20)
        Me.Label396.Location = New System.Drawing.Point(4, 64)
        Me.Label396.Name = "Label396"
        Me.Label396.Size = New System.Drawing.Size(150, 20)
        Me.Label398.Location = New System.Drawing.Point(160, 64)
        Me.Label398.Name = "Label398"
        Me.Label398.Size = New System.Drawing.Size(150, 20)
        Me.Label398.Text = "Work Date"
        Me.TxtWorkDate.Location = New System.Drawing.Point(316, 64)
        Me.TxtWorkDate.Name = "TxtWorkDate"
        Me.TxtWorkDate.Size = New System.Drawing.Size(150, 20)
        Me.Label399.Location = New System.Drawing.Point(472, 64)
        Me.Label399.Name = "Label399"
        Me.Label399.Size = New System.Drawing.Size(150, 20)
        Me.Label400.Location = New System.Drawing.Point(628, 64)
        Me.Label400.Name = "Label400"
        Me.Label400.Size = New System.Drawing.Size(150, 20)
        Me.Label401.Location = New System.Drawing.Point(784, 64)
        Me.Label401.Name = "Label401"
        Me.Label401.Size = New System.Drawing.Size(150, 20)
        Me.Label402.Location = New System.Drawing.Point(4, 89)
        Me.Label402.Name = "Label402"
        Me.Label402.Size = New System.Drawing.Size(150, 20)
        Me.Label403.Location = New System.Drawing.Point(160, 89)
        Me.Label403.Name = "Label403"
        Me.Label403.Size = New System.Drawing.Size(150, 20)
        Me.Label406.Location = New System.Drawing.Point(316, 89)
        Me.Label406.Name = "Label406"
        Me.Label406.Size = New System.Drawing.Size(150, 20)
        Me.Label405.Location = New System.Drawing.Point(472, 89)
        Me.Label405.Name = "Label405"
        Me.Label405.Size = New System.Drawing.Size(150, 20)
        Me.txtCounty.Location = New System.Drawing.Point(316, 1091)
        Me.txtCounty.Name = "txtCounty"
        Me.txtCounty.Size = New System.Drawing.Size(150, 20)
        Me.Label165.Location = New System.Drawing.Point(472, 1091)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(150, 20)
        Me.cmdPopRestore.Location = New System.Drawing.Point(4, 4)
        Me.cmdPopRestore.Name = "cmdPopRestore"
        Me.cmdPopRestore.Size = New System.Drawing.Size(150, 23)
        Me.cmdPopRestore.Text = "Pop Restore"
        Me.lstExpenses.Location = New System.Drawing.Point(160, 4)
        Me.lstExpenses.Name = "lstExpenses"
        Me.lstExpenses.Size = New System.Drawing.Size(310, 95)
        Me.TabRestore.Name = "TabRestore"
        Me.TabRestore.Text = "Restore"
        Me.TabRestore.AutoScroll = True
        Me.TabRestore.Controls.Add(Me.cmdPopRestore)
        Me.TabRestore.Controls.Add(Me.lstExpenses)
        Me.TabRestore.Controls.Add(Me.lstDebtor2)
        Me.TabRestore.Controls.Add(Me.lstDebtor1)
        Me.TabRestore.Controls.Add(Me.lstPayment1)
        Me.TabRestore.Controls.Add(Me.lstJudgment)
        Me.TabRestore.Controls.Add(Me.lstDefinedFields)
        Me.TabRestore.Controls.Add(Me.lstCreditor1)
        Me.TabRestore.Controls.Add(Me.Label177)
        Me.TabRestore.Controls.Add(Me.Label417)
        Me.TabRestore.Controls.Add(Me.Label416)
        Me.TabRestore.Controls.Add(Me.Label415)
        Me.TabRestore.Controls.Add(Me.Label414)
        Me.TabRestore.Controls.Add(Me.Label413)
        Me.TabRestore.Controls.Add(Me.Label412)
        Me.TabRestore.Controls.Add(Me.lblPopRestore)
        Me.TabRestore.Controls.Add(Me.Label418)
        Me.TabRestore.Controls.Add(Me.lblRestore)
        Me.TabRestore.Controls.Add(Me.Label424)
        Me.TabRestore.Controls.Add(Me.Label422)
        Me.TabRestore.Controls.Add(Me.Label421)
        Me.TabRestore.Controls.Add(Me.CboAccountStatus1)
        Me.TabRestore.Controls.Add(Me.Label420)
        Me.TabRestore.Controls.Add(Me.Label427)
        Me.lstDebtor2.Location = New System.Drawing.Point(476, 4)
        Me.lstDebtor2.Name = "lstDebtor2"
        Me.lstDebtor2.Size = New System.Drawing.Size(310, 95)
        Me.lstDebtor1.Location = New System.Drawing.Point(4, 104)
        Me.lstDebtor1.Name = "lstDebtor1"
        Me.lstDebtor1.Size = New System.Drawing.Size(310, 95)
        Me.lstPayment1.Location = New System.Drawing.Point(320, 104)
        Me.lstPayment1.Name = "lstPayment1"
        Me.lstPayment1.Size = New System.Drawing.Size(310, 95)
        Me.lstJudgment.Location = New System.Drawing.Point(636, 104)
        Me.lstJudgment.Name = "lstJudgment"
        Me.lstJudgment.Size = New System.Drawing.Size(310, 95)
        Me.lstDefinedFields.Location = New System.Drawing.Point(4, 204)
        Me.lstDefinedFields.Name = "lstDefinedFields"
        Me.lstDefinedFields.Size = New System.Drawing.Size(310, 95)
        Me.lstCreditor1.Location = New System.Drawing.Point(320, 204)
        Me.lstCreditor1.Name = "lstCreditor1"
        Me.lstCreditor1.Size = New System.Drawing.Size(310, 95)
        Me.Label177.Location = New System.Drawing.Point(636, 204)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(150, 20)
        Me.Label417.Location = New System.Drawing.Point(792, 204)
        Me.Label417.Name = "Label417"
        Me.Label417.Size = New System.Drawing.Size(150, 20)
        Me.Label416.Location = New System.Drawing.Point(4, 304)
        Me.Label416.Name = "Label416"
        Me.Label416.Size = New System.Drawing.Size(150, 20)
        Me.Label415.Location = New System.Drawing.Point(160, 304)
        Me.Label415.Name = "Label415"
        Me.Label415.Size = New System.Drawing.Size(150, 20)
        Me.Label414.Location = New System.Drawing.Point(316, 304)
        Me.Label414.Name = "Label414"
        Me.Label414.Size = New System.Drawing.Size(150, 20)
        Me.Label413.Location = New System.Drawing.Point(472, 304)
        Me.Label413.Name = "Label413"
        Me.Label413.Size = New System.Drawing.Size(150, 20)
        Me.Label412.Location = New System.Drawing.Point(628, 304)
        Me.Label412.Name = "Label412"
        Me.Label412.Size = New System.Drawing.Size(150, 20)
        Me.lblPopRestore.Location = New System.Drawing.Point(784, 304)
        Me.lblPopRestore.Name = "lblPopRestore"
        Me.lblPopRestore.Size = New System.Drawing.Size(150, 20)
        Me.lblPopRestore.Text = "Pop Restore"
        Me.Label418.Location = New System.Drawing.Point(4, 329)
        Me.Label418.Name = "Label418"
        Me.Label418.Size = New System.Drawing.Size(150, 20)
        Me.lblRestore.Location = New System.Drawing.Point(160, 329)
        Me.lblRestore.Name = "lblRestore"
        Me.lblRestore.Size = New System.Drawing.Size(150, 20)
        Me.lblRestore.Text = "Restore"
        Me.Label424.Location = New System.Drawing.Point(316, 329)
        Me.Label424.Name = "Label424"
        Me.Label424.Size = New System.Drawing.Size(150, 20)
        Me.Label422.Location = New System.Drawing.Point(472, 329)
        Me.Label422.Name = "Label422"
        Me.Label422.Size = New System.Drawing.Size(150, 20)
        Me.Label421.Location = New System.Drawing.Point(628, 329)
        Me.Label421.Name = "Label421"
        Me.Label421.Size = New System.Drawing.Size(150, 20)
        Me.lblLetterPath1.Location = New System.Drawing.Point(472, 139)
        Me.lblLetterPath1.Name = "lblLetterPath1"
        Me.lblLetterPath1.Size = New System.Drawing.Size(150, 20)
        Me.lblLetterPath1.Text = ""
        Me.CboAccountStatus1.Location = New System.Drawing.Point(784, 329)
        Me.CboAccountStatus1.Name = "CboAccountStatus1"
        Me.CboAccountStatus1.Size = New System.Drawing.Size(150, 21)
        Me.Label420.Location = New System.Drawing.Point(4, 355)
        Me.Label420.Name = "Label420"
        Me.Label420.Size = New System.Drawing.Size(150, 20)
        Me.Label427.Location = New System.Drawing.Point(160, 355)
        Me.Label427.Name = "Label427"
        Me.Label427.Size = New System.Drawing.Size(150, 20)
        Me.TxtGarnisheeNotes.Location = New System.Drawing.Point(628, 951)
        Me.TxtGarnisheeNotes.Name = "TxtGarnisheeNotes"
        Me.TxtGarnisheeNotes.Size = New System.Drawing.Size(310, 95)
        Me.PickerDefined1.Location = New System.Drawing.Point(316, 254)
        Me.PickerDefined1.Name = "PickerDefined1"
        Me.PickerDefined1.Size = New System.Drawing.Size(150, 20)
        Me.PickerDefined2.Location = New System.Drawing.Point(472, 254)
        Me.PickerDefined2.Name = "PickerDefined2"
        Me.PickerDefined2.Size = New System.Drawing.Size(150, 20)
        Me.PickerDefined3.Location = New System.Drawing.Point(628, 254)
        Me.PickerDefined3.Name = "PickerDefined3"
        Me.PickerDefined3.Size = New System.Drawing.Size(150, 20)
        Me.PickerDefined4.Location = New System.Drawing.Point(784, 254)
        Me.PickerDefined4.Name = "PickerDefined4"
        Me.PickerDefined4.Size = New System.Drawing.Size(150, 20)
        Me.PickerDefined5.Location = New System.Drawing.Point(4, 279)
        Me.PickerDefined5.Name = "PickerDefined5"
        Me.PickerDefined5.Size = New System.Drawing.Size(150, 20)
        Me.PickerDefined6.Location = New System.Drawing.Point(160, 279)
        Me.PickerDefined6.Name = "PickerDefined6"
        Me.PickerDefined6.Size = New System.Drawing.Size(150, 20)
        Me.PickerDefined7.Location = New System.Drawing.Point(316, 279)
        Me.PickerDefined7.Name = "PickerDefined7"
        Me.PickerDefined7.Size = New System.Drawing.Size(150, 20)
        Me.PickerDefined8.Location = New System.Drawing.Point(472, 279)
        Me.PickerDefined8.Name = "PickerDefined8"
        Me.PickerDefined8.Size = New System.Drawing.Size(150, 20)
        Me.PickerDefined9.Location = New System.Drawing.Point(628, 279)
        Me.PickerDefined9.Name = "PickerDefined9"
        Me.PickerDefined9.Size = New System.Drawing.Size(150, 20)
        Me.PickerDefined10.Location = New System.Drawing.Point(784, 279)
        Me.PickerDefined10.Name = "PickerDefined10"
        Me.PickerDefined10.Size = New System.Drawing.Size(150, 20)
        Me.PickerDefined11.Location = New System.Drawing.Point(4, 304)
        Me.PickerDefined11.Name = "PickerDefined11"
        Me.PickerDefined11.Size = New System.Drawing.Size(150, 20)
        Me.PickerDefined12.Location = New System.Drawing.Point(160, 304)
        Me.PickerDefined12.Name = "PickerDefined12"
        Me.PickerDefined12.Size = New System.Drawing.Size(150, 20)
        Me.PickerDefined13.Location = New System.Drawing.Point(316, 304)
        Me.PickerDefined13.Name = "PickerDefined13"
        Me.PickerDefined13.Size = New System.Drawing.Size(150, 20)
        Me.PickerDefined14.Location = New System.Drawing.Point(472, 304)
        Me.PickerDefined14.Name = "PickerDefined14"
        Me.PickerDefined14.Size = New System.Drawing.Size(150, 20)
        Me.PickerDefined15.Location = New System.Drawing.Point(628, 304)
        Me.PickerDefined15.Name = "PickerDefined15"
        Me.PickerDefined15.Size = New System.Drawing.Size(150, 20)
        Me.PickerDefined30.Location = New System.Drawing.Point(784, 304)
        Me.PickerDefined30.Name = "PickerDefined30"
        Me.PickerDefined30.Size = New System.Drawing.Size(150, 20)
        Me.PickerDefined29.Location = New System.Drawing.Point(4, 329)
        Me.PickerDefined29.Name = "PickerDefined29"
        Me.PickerDefined29.Size = New System.Drawing.Size(150, 20)
        Me.PickerDefined28.Location = New System.Drawing.Point(160, 329)
        Me.PickerDefined28.Name = "PickerDefined28"
        Me.PickerDefined28.Size = New System.Drawing.Size(150, 20)
        Me.PickerDefined27.Location = New System.Drawing.Point(316, 329)
        Me.PickerDefined27.Name = "PickerDefined27"
        Me.PickerDefined27.Size = New System.Drawing.Size(150, 20)
        Me.PickerDefined26.Location = New System.Drawing.Point(472, 329)
        Me.PickerDefined26.Name = "PickerDefined26"
        Me.PickerDefined26.Size = New System.Drawing.Size(150, 20)
        Me.PickerDefined25.Location = New System.Drawing.Point(628, 329)
        Me.PickerDefined25.Name = "PickerDefined25"
        Me.PickerDefined25.Size = New System.Drawing.Size(150, 20)
        Me.PickerDefined24.Location = New System.Drawing.Point(784, 329)
        Me.PickerDefined24.Name = "PickerDefined24"
        Me.PickerDefined24.Size = New System.Drawing.Size(150, 20)
        Me.PickerDefined23.Location = New System.Drawing.Point(4, 354)
        Me.PickerDefined23.Name = "PickerDefined23"
        Me.PickerDefined23.Size = New System.Drawing.Size(150, 20)
        Me.PickerDefined22.Location = New System.Drawing.Point(160, 354)
        Me.PickerDefined22.Name = "PickerDefined22"
        Me.PickerDefined22.Size = New System.Drawing.Size(150, 20)
        Me.PickerDefined21.Location = New System.Drawing.Point(316, 354)
        Me.PickerDefined21.Name = "PickerDefined21"
        Me.PickerDefined21.Size = New System.Drawing.Size(150, 20)
        Me.PickerDefined20.Location = New System.Drawing.Point(472, 354)
        Me.PickerDefined20.Name = "PickerDefined20"
        Me.PickerDefined20.Size = New System.Drawing.Size(150, 20)
        Me.PickerDefined19.Location = New System.Drawing.Point(628, 354)
        Me.PickerDefined19.Name = "PickerDefined19"
        Me.PickerDefined19.Size = New System.Drawing.Size(150, 20)
        Me.PickerDefined18.Location = New System.Drawing.Point(784, 354)
        Me.PickerDefined18.Name = "PickerDefined18"
        Me.PickerDefined18.Size = New System.Drawing.Size(150, 20)
        Me.PickerDefined17.Location = New System.Drawing.Point(4, 379)
        Me.PickerDefined17.Name = "PickerDefined17"
        Me.PickerDefined17.Size = New System.Drawing.Size(150, 20)
        Me.PickerDefined16.Location = New System.Drawing.Point(160, 379)
        Me.PickerDefined16.Name = "PickerDefined16"
        Me.PickerDefined16.Size = New System.Drawing.Size(150, 20)
        Me.chkSkipStatement1.Location = New System.Drawing.Point(160, 1038)
        Me.chkSkipStatement1.Name = "chkSkipStatement1"
        Me.chkSkipStatement1.Size = New System.Drawing.Size(150, 20)
        Me.chkSkipStatement1.Text = "Skip Statement 1"
        Me.chkSkipStatement2.Location = New System.Drawing.Point(476, 991)
        Me.chkSkipStatement2.Name = "chkSkipStatement2"
        Me.chkSkipStatement2.Size = New System.Drawing.Size(150, 20)
        Me.chkSkipStatement2.Text = "Skip Statement 2"
        Me.Label571.Location = New System.Drawing.Point(160, 90)
        Me.Label571.Name = "Label571"
        Me.Label571.Size = New System.Drawing.Size(150, 20)
        Me.Label571.Text = "Last Contact"
        Me.txtLastContact.Location = New System.Drawing.Point(316, 90)
        Me.txtLastContact.Name = "txtLastContact"
        Me.txtLastContact.Size = New System.Drawing.Size(150, 20)
        Me.PickContactDate.Location = New System.Drawing.Point(472, 90)
        Me.PickContactDate.Name = "PickContactDate"
        Me.PickContactDate.Size = New System.Drawing.Size(150, 20)
        Me.chkShowCause.Location = New System.Drawing.Point(628, 1091)
        Me.chkShowCause.Name = "chkShowCause"
        Me.chkShowCause.Size = New System.Drawing.Size(150, 20)
        Me.chkShowCause.Text = "Show Cause"
        Me.Label637.Location = New System.Drawing.Point(784, 1091)
        Me.Label637.Name = "Label637"
        Me.Label637.Size = New System.Drawing.Size(150, 20)
        Me.Label419.Location = New System.Drawing.Point(4, 1117)
        Me.Label419.Name = "Label419"
        Me.Label419.Size = New System.Drawing.Size(150, 20)
        Me.lblActivePaymentNotice.Location = New System.Drawing.Point(4, 232)
        Me.lblActivePaymentNotice.Name = "lblActivePaymentNotice"
        Me.lblActivePaymentNotice.Size = New System.Drawing.Size(171, 20)
        Me.lblActivePaymentNotice.Text = "Active Payment Notice"
        Me.lblActiveGarnishmentNotice.Location = New System.Drawing.Point(181, 232)
        Me.lblActiveGarnishmentNotice.Name = "lblActiveGarnishmentNotice"
        Me.lblActiveGarnishmentNotice.Size = New System.Drawing.Size(199, 20)
        Me.lblActiveGarnishmentNotice.Text = "Active Garnishment Notice"
        Me.cmdCopy1.Location = New System.Drawing.Point(316, 1038)
        Me.cmdCopy1.Name = "cmdCopy1"
        Me.cmdCopy1.Size = New System.Drawing.Size(150, 23)
        Me.cmdCopy1.Text = "Copy 1"
        Me.cmdCopy2.Location = New System.Drawing.Point(632, 991)
        Me.cmdCopy2.Name = "cmdCopy2"
        Me.cmdCopy2.Size = New System.Drawing.Size(150, 23)
        Me.cmdCopy2.Text = "Copy 2"
        Me.Button1.Location = New System.Drawing.Point(386, 232)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(150, 23)
        Me.Button1.Text = "Button1"
        Me.lblAttachedDocumentsNotice.Location = New System.Drawing.Point(542, 232)
        Me.lblAttachedDocumentsNotice.Name = "lblAttachedDocumentsNotice"
        Me.lblAttachedDocumentsNotice.Size = New System.Drawing.Size(199, 20)
        Me.lblAttachedDocumentsNotice.Text = "Attached Documents Notice"
        Me.txtAttorneyDate.Location = New System.Drawing.Point(160, 1117)
        Me.txtAttorneyDate.Name = "txtAttorneyDate"
        Me.txtAttorneyDate.Size = New System.Drawing.Size(150, 20)
        Me.Label572.Location = New System.Drawing.Point(316, 1117)
        Me.Label572.Name = "Label572"
        Me.Label572.Size = New System.Drawing.Size(150, 20)
        Me.Label572.Text = "Pick Attorney Date"
        Me.PickAttorneyDate.Location = New System.Drawing.Point(472, 1117)
        Me.PickAttorneyDate.Name = "PickAttorneyDate"
        Me.PickAttorneyDate.Size = New System.Drawing.Size(150, 20)
        Me.Label271.Location = New System.Drawing.Point(628, 1117)
        Me.Label271.Name = "Label271"
        Me.Label271.Size = New System.Drawing.Size(150, 20)
        Me.cboStandardReviews.Location = New System.Drawing.Point(472, 333)
        Me.cboStandardReviews.Name = "cboStandardReviews"
        Me.cboStandardReviews.Size = New System.Drawing.Size(150, 21)
        Me.chkGarnDoSearch.Location = New System.Drawing.Point(784, 1117)
        Me.chkGarnDoSearch.Name = "chkGarnDoSearch"
        Me.chkGarnDoSearch.Size = New System.Drawing.Size(150, 20)
        Me.chkGarnDoSearch.Text = "Garn Do Search"
        Me.TabScheduledMailMerge.Name = "TabScheduledMailMerge"
        Me.TabScheduledMailMerge.Text = "Scheduled Mail Merge"
        Me.TabScheduledMailMerge.AutoScroll = True
        Me.TabScheduledMailMerge.Controls.Add(Me.lblMailMerge121)
        Me.TabScheduledMailMerge.Controls.Add(Me.txtPrintDateMerge121)
        Me.TabScheduledMailMerge.Controls.Add(Me.PickDateMerge121)
        Me.TabScheduledMailMerge.Controls.Add(Me.lblMailMerge161)
        Me.TabScheduledMailMerge.Controls.Add(Me.txtPrintDateMerge161)
        Me.TabScheduledMailMerge.Controls.Add(Me.PickDateMerge161)
        Me.TabScheduledMailMerge.Controls.Add(Me.Label700)
        Me.TabScheduledMailMerge.Controls.Add(Me.lblMailMerge171)
        Me.TabScheduledMailMerge.Controls.Add(Me.txtPrintDateMerge171)
        Me.TabScheduledMailMerge.Controls.Add(Me.PickDateMerge171)
        Me.TabScheduledMailMerge.Controls.Add(Me.lblMailMerge011)
        Me.TabScheduledMailMerge.Controls.Add(Me.txtPrintDateMerge011)
        Me.TabScheduledMailMerge.Controls.Add(Me.PickDateMerge011)
        Me.TabScheduledMailMerge.Controls.Add(Me.lblMailMerge151)
        Me.TabScheduledMailMerge.Controls.Add(Me.txtPrintDateMerge151)
        Me.TabScheduledMailMerge.Controls.Add(Me.PickDateMerge151)
        Me.TabScheduledMailMerge.Controls.Add(Me.lblMailMerge141)
        Me.TabScheduledMailMerge.Controls.Add(Me.txtPrintDateMerge141)
        Me.TabScheduledMailMerge.Controls.Add(Me.PickDateMerge141)
        Me.TabScheduledMailMerge.Controls.Add(Me.lblMailMerge131)
        Me.TabScheduledMailMerge.Controls.Add(Me.txtPrintDateMerge131)
        Me.TabScheduledMailMerge.Controls.Add(Me.PickDateMerge131)
        Me.TabScheduledMailMerge.Controls.Add(Me.lblMailMerge111)
        Me.TabScheduledMailMerge.Controls.Add(Me.txtPrintDateMerge111)
        Me.TabScheduledMailMerge.Controls.Add(Me.PickDateMerge111)
        Me.TabScheduledMailMerge.Controls.Add(Me.lblMailMerge101)
        Me.TabScheduledMailMerge.Controls.Add(Me.txtPrintDateMerge101)
        Me.TabScheduledMailMerge.Controls.Add(Me.PickDateMerge101)
        Me.TabScheduledMailMerge.Controls.Add(Me.lblMailMerge091)
        Me.TabScheduledMailMerge.Controls.Add(Me.txtPrintDateMerge091)
        Me.TabScheduledMailMerge.Controls.Add(Me.PickDateMerge091)
        Me.TabScheduledMailMerge.Controls.Add(Me.lblMailMerge081)
        Me.TabScheduledMailMerge.Controls.Add(Me.txtPrintDateMerge081)
        Me.TabScheduledMailMerge.Controls.Add(Me.PickDateMerge081)
        Me.TabScheduledMailMerge.Controls.Add(Me.lblMailMerge071)
        Me.TabScheduledMailMerge.Controls.Add(Me.txtPrintDateMerge071)
        Me.TabScheduledMailMerge.Controls.Add(Me.PickDateMerge071)
        Me.TabScheduledMailMerge.Controls.Add(Me.lblMailMerge061)
        Me.TabScheduledMailMerge.Controls.Add(Me.txtPrintDateMerge061)
        Me.TabScheduledMailMerge.Controls.Add(Me.PickDateMerge061)
        Me.TabScheduledMailMerge.Controls.Add(Me.lblMailMerge051)
        Me.TabScheduledMailMerge.Controls.Add(Me.txtPrintDateMerge051)
        Me.TabScheduledMailMerge.Controls.Add(Me.PickDateMerge051)
        Me.TabScheduledMailMerge.Controls.Add(Me.lblMailMerge041)
        Me.TabScheduledMailMerge.Controls.Add(Me.txtPrintDateMerge041)
        Me.TabScheduledMailMerge.Controls.Add(Me.PickDateMerge041)
        Me.TabScheduledMailMerge.Controls.Add(Me.lblMailMerge031)
        Me.TabScheduledMailMerge.Controls.Add(Me.txtPrintDateMerge031)
        Me.TabScheduledMailMerge.Controls.Add(Me.PickDateMerge031)
        Me.TabScheduledMailMerge.Controls.Add(Me.Label586)
        Me.TabScheduledMailMerge.Controls.Add(Me.Label599)
        Me.TabScheduledMailMerge.Controls.Add(Me.lblMailMerge021)
        Me.TabScheduledMailMerge.Controls.Add(Me.txtPrintDateMerge021)
        Me.TabScheduledMailMerge.Controls.Add(Me.PickDateMerge021)
        Me.TabScheduledMailMerge.Controls.Add(Me.Label702)
        Me.TabScheduledMailMerge.Controls.Add(Me.Label691)
        Me.TabScheduledMailMerge.Controls.Add(Me.lstMergeGarnNameList)
        Me.TabScheduledMailMerge.Controls.Add(Me.lstMergeGarnIDList)
        Me.TabScheduledMailMerge.Controls.Add(Me.TabControl2)
        Me.lblMailMerge121.Location = New System.Drawing.Point(4, 409)
        Me.lblMailMerge121.Name = "lblMailMerge121"
        Me.lblMailMerge121.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge121.Text = ""
        Me.txtPrintDateMerge121.Location = New System.Drawing.Point(160, 409)
        Me.txtPrintDateMerge121.Name = "txtPrintDateMerge121"
        Me.txtPrintDateMerge121.Size = New System.Drawing.Size(150, 20)
        Me.PickDateMerge121.Location = New System.Drawing.Point(316, 409)
        Me.PickDateMerge121.Name = "PickDateMerge121"
        Me.PickDateMerge121.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge161.Location = New System.Drawing.Point(472, 409)
        Me.lblMailMerge161.Name = "lblMailMerge161"
        Me.lblMailMerge161.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge161.Text = ""
        Me.txtPrintDateMerge161.Location = New System.Drawing.Point(628, 409)
        Me.txtPrintDateMerge161.Name = "txtPrintDateMerge161"
        Me.txtPrintDateMerge161.Size = New System.Drawing.Size(150, 20)
        Me.PickDateMerge161.Location = New System.Drawing.Point(784, 409)
        Me.PickDateMerge161.Name = "PickDateMerge161"
        Me.PickDateMerge161.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge201.Location = New System.Drawing.Point(4, 4)
        Me.lblMailMerge201.Name = "lblMailMerge201"
        Me.lblMailMerge201.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge201.Text = ""
        Me.txtPrintDateMerge201.Location = New System.Drawing.Point(160, 4)
        Me.txtPrintDateMerge201.Name = "txtPrintDateMerge201"
        Me.txtPrintDateMerge201.Size = New System.Drawing.Size(150, 20)
        Me.PickDateMerge201.Location = New System.Drawing.Point(316, 4)
        Me.PickDateMerge201.Name = "PickDateMerge201"
        Me.PickDateMerge201.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge191.Location = New System.Drawing.Point(472, 4)
        Me.lblMailMerge191.Name = "lblMailMerge191"
        Me.lblMailMerge191.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge191.Text = ""
        Me.txtPrintDateMerge191.Location = New System.Drawing.Point(628, 4)
        Me.txtPrintDateMerge191.Name = "txtPrintDateMerge191"
        Me.txtPrintDateMerge191.Size = New System.Drawing.Size(150, 20)
        Me.PickDateMerge191.Location = New System.Drawing.Point(4, 29)
        Me.PickDateMerge191.Name = "PickDateMerge191"
        Me.PickDateMerge191.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge181.Location = New System.Drawing.Point(160, 29)
        Me.lblMailMerge181.Name = "lblMailMerge181"
        Me.lblMailMerge181.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge181.Text = ""
        Me.txtPrintDateMerge181.Location = New System.Drawing.Point(316, 29)
        Me.txtPrintDateMerge181.Name = "txtPrintDateMerge181"
        Me.txtPrintDateMerge181.Size = New System.Drawing.Size(150, 20)
        Me.PickDateMerge181.Location = New System.Drawing.Point(472, 29)
        Me.PickDateMerge181.Name = "PickDateMerge181"
        Me.PickDateMerge181.Size = New System.Drawing.Size(150, 20)
        Me.Label700.Location = New System.Drawing.Point(4, 434)
        Me.Label700.Name = "Label700"
        Me.Label700.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge171.Location = New System.Drawing.Point(160, 434)
        Me.lblMailMerge171.Name = "lblMailMerge171"
        Me.lblMailMerge171.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge171.Text = ""
        Me.txtPrintDateMerge171.Location = New System.Drawing.Point(316, 434)
        Me.txtPrintDateMerge171.Name = "txtPrintDateMerge171"
        Me.txtPrintDateMerge171.Size = New System.Drawing.Size(150, 20)
        Me.PickDateMerge171.Location = New System.Drawing.Point(472, 434)
        Me.PickDateMerge171.Name = "PickDateMerge171"
        Me.PickDateMerge171.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge251.Location = New System.Drawing.Point(4, 4)
        Me.lblMailMerge251.Name = "lblMailMerge251"
        Me.lblMailMerge251.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge251.Text = ""
        Me.txtPrintDateMerge251.Location = New System.Drawing.Point(160, 4)
        Me.txtPrintDateMerge251.Name = "txtPrintDateMerge251"
        Me.txtPrintDateMerge251.Size = New System.Drawing.Size(150, 20)
        Me.PickDateMerge251.Location = New System.Drawing.Point(316, 4)
        Me.PickDateMerge251.Name = "PickDateMerge251"
        Me.PickDateMerge251.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge241.Location = New System.Drawing.Point(472, 4)
        Me.lblMailMerge241.Name = "lblMailMerge241"
        Me.lblMailMerge241.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge241.Text = ""
        Me.txtPrintDateMerge241.Location = New System.Drawing.Point(628, 4)
        Me.txtPrintDateMerge241.Name = "txtPrintDateMerge241"
        Me.txtPrintDateMerge241.Size = New System.Drawing.Size(150, 20)
        Me.PickDateMerge241.Location = New System.Drawing.Point(4, 29)
        Me.PickDateMerge241.Name = "PickDateMerge241"
        Me.PickDateMerge241.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge231.Location = New System.Drawing.Point(160, 29)
        Me.lblMailMerge231.Name = "lblMailMerge231"
        Me.lblMailMerge231.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge231.Text = ""
        Me.txtPrintDateMerge231.Location = New System.Drawing.Point(316, 29)
        Me.txtPrintDateMerge231.Name = "txtPrintDateMerge231"
        Me.txtPrintDateMerge231.Size = New System.Drawing.Size(150, 20)
        Me.PickDateMerge231.Location = New System.Drawing.Point(472, 29)
        Me.PickDateMerge231.Name = "PickDateMerge231"
        Me.PickDateMerge231.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge221.Location = New System.Drawing.Point(628, 29)
        Me.lblMailMerge221.Name = "lblMailMerge221"
        Me.lblMailMerge221.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge221.Text = ""
        Me.txtPrintDateMerge221.Location = New System.Drawing.Point(4, 54)
        Me.txtPrintDateMerge221.Name = "txtPrintDateMerge221"
        Me.txtPrintDateMerge221.Size = New System.Drawing.Size(150, 20)
        Me.PickDateMerge221.Location = New System.Drawing.Point(160, 54)
        Me.PickDateMerge221.Name = "PickDateMerge221"
        Me.PickDateMerge221.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge211.Location = New System.Drawing.Point(316, 54)
        Me.lblMailMerge211.Name = "lblMailMerge211"
        Me.lblMailMerge211.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge211.Text = ""
        Me.txtPrintDateMerge211.Location = New System.Drawing.Point(472, 54)
        Me.txtPrintDateMerge211.Name = "txtPrintDateMerge211"
        Me.txtPrintDateMerge211.Size = New System.Drawing.Size(150, 20)
        Me.PickDateMerge211.Location = New System.Drawing.Point(628, 54)
        Me.PickDateMerge211.Name = "PickDateMerge211"
        Me.PickDateMerge211.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge011.Location = New System.Drawing.Point(628, 434)
        Me.lblMailMerge011.Name = "lblMailMerge011"
        Me.lblMailMerge011.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge011.Text = ""
        Me.txtPrintDateMerge011.Location = New System.Drawing.Point(784, 434)
        Me.txtPrintDateMerge011.Name = "txtPrintDateMerge011"
        Me.txtPrintDateMerge011.Size = New System.Drawing.Size(150, 20)
        Me.PickDateMerge011.Location = New System.Drawing.Point(4, 459)
        Me.PickDateMerge011.Name = "PickDateMerge011"
        Me.PickDateMerge011.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge151.Location = New System.Drawing.Point(160, 459)
        Me.lblMailMerge151.Name = "lblMailMerge151"
        Me.lblMailMerge151.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge151.Text = ""
        Me.txtPrintDateMerge151.Location = New System.Drawing.Point(316, 459)
        Me.txtPrintDateMerge151.Name = "txtPrintDateMerge151"
        Me.txtPrintDateMerge151.Size = New System.Drawing.Size(150, 20)
        Me.PickDateMerge151.Location = New System.Drawing.Point(472, 459)
        Me.PickDateMerge151.Name = "PickDateMerge151"
        Me.PickDateMerge151.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge141.Location = New System.Drawing.Point(628, 459)
        Me.lblMailMerge141.Name = "lblMailMerge141"
        Me.lblMailMerge141.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge141.Text = ""
        Me.txtPrintDateMerge141.Location = New System.Drawing.Point(784, 459)
        Me.txtPrintDateMerge141.Name = "txtPrintDateMerge141"
        Me.txtPrintDateMerge141.Size = New System.Drawing.Size(150, 20)
        Me.PickDateMerge141.Location = New System.Drawing.Point(4, 484)
        Me.PickDateMerge141.Name = "PickDateMerge141"
        Me.PickDateMerge141.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge131.Location = New System.Drawing.Point(160, 484)
        Me.lblMailMerge131.Name = "lblMailMerge131"
        Me.lblMailMerge131.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge131.Text = ""
        Me.txtPrintDateMerge131.Location = New System.Drawing.Point(316, 484)
        Me.txtPrintDateMerge131.Name = "txtPrintDateMerge131"
        Me.txtPrintDateMerge131.Size = New System.Drawing.Size(150, 20)
        Me.PickDateMerge131.Location = New System.Drawing.Point(472, 484)
        Me.PickDateMerge131.Name = "PickDateMerge131"
        Me.PickDateMerge131.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge111.Location = New System.Drawing.Point(628, 484)
        Me.lblMailMerge111.Name = "lblMailMerge111"
        Me.lblMailMerge111.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge111.Text = ""
        Me.txtPrintDateMerge111.Location = New System.Drawing.Point(784, 484)
        Me.txtPrintDateMerge111.Name = "txtPrintDateMerge111"
        Me.txtPrintDateMerge111.Size = New System.Drawing.Size(150, 20)
        Me.PickDateMerge111.Location = New System.Drawing.Point(4, 509)
        Me.PickDateMerge111.Name = "PickDateMerge111"
        Me.PickDateMerge111.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge101.Location = New System.Drawing.Point(160, 509)
        Me.lblMailMerge101.Name = "lblMailMerge101"
        Me.lblMailMerge101.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge101.Text = ""
        Me.txtPrintDateMerge101.Location = New System.Drawing.Point(316, 509)
        Me.txtPrintDateMerge101.Name = "txtPrintDateMerge101"
        Me.txtPrintDateMerge101.Size = New System.Drawing.Size(150, 20)
        Me.PickDateMerge101.Location = New System.Drawing.Point(472, 509)
        Me.PickDateMerge101.Name = "PickDateMerge101"
        Me.PickDateMerge101.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge091.Location = New System.Drawing.Point(628, 509)
        Me.lblMailMerge091.Name = "lblMailMerge091"
        Me.lblMailMerge091.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge091.Text = ""
        Me.txtPrintDateMerge091.Location = New System.Drawing.Point(784, 509)
        Me.txtPrintDateMerge091.Name = "txtPrintDateMerge091"
        Me.txtPrintDateMerge091.Size = New System.Drawing.Size(150, 20)
        Me.PickDateMerge091.Location = New System.Drawing.Point(4, 534)
        Me.PickDateMerge091.Name = "PickDateMerge091"
        Me.PickDateMerge091.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge081.Location = New System.Drawing.Point(160, 534)
        Me.lblMailMerge081.Name = "lblMailMerge081"
        Me.lblMailMerge081.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge081.Text = ""
        Me.txtPrintDateMerge081.Location = New System.Drawing.Point(316, 534)
        Me.txtPrintDateMerge081.Name = "txtPrintDateMerge081"
        Me.txtPrintDateMerge081.Size = New System.Drawing.Size(150, 20)
        Me.PickDateMerge081.Location = New System.Drawing.Point(472, 534)
        Me.PickDateMerge081.Name = "PickDateMerge081"
        Me.PickDateMerge081.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge071.Location = New System.Drawing.Point(628, 534)
        Me.lblMailMerge071.Name = "lblMailMerge071"
        Me.lblMailMerge071.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge071.Text = ""
        Me.txtPrintDateMerge071.Location = New System.Drawing.Point(784, 534)
        Me.txtPrintDateMerge071.Name = "txtPrintDateMerge071"
        Me.txtPrintDateMerge071.Size = New System.Drawing.Size(150, 20)
        Me.PickDateMerge071.Location = New System.Drawing.Point(4, 559)
        Me.PickDateMerge071.Name = "PickDateMerge071"
        Me.PickDateMerge071.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge061.Location = New System.Drawing.Point(160, 559)
        Me.lblMailMerge061.Name = "lblMailMerge061"
        Me.lblMailMerge061.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge061.Text = ""
        Me.txtPrintDateMerge061.Location = New System.Drawing.Point(316, 559)
        Me.txtPrintDateMerge061.Name = "txtPrintDateMerge061"
        Me.txtPrintDateMerge061.Size = New System.Drawing.Size(150, 20)
        Me.PickDateMerge061.Location = New System.Drawing.Point(472, 559)
        Me.PickDateMerge061.Name = "PickDateMerge061"
        Me.PickDateMerge061.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge051.Location = New System.Drawing.Point(628, 559)
        Me.lblMailMerge051.Name = "lblMailMerge051"
        Me.lblMailMerge051.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge051.Text = ""
        Me.txtPrintDateMerge051.Location = New System.Drawing.Point(784, 559)
        Me.txtPrintDateMerge051.Name = "txtPrintDateMerge051"
        Me.txtPrintDateMerge051.Size = New System.Drawing.Size(150, 20)
        Me.PickDateMerge051.Location = New System.Drawing.Point(4, 584)
        Me.PickDateMerge051.Name = "PickDateMerge051"
        Me.PickDateMerge051.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge041.Location = New System.Drawing.Point(160, 584)
        Me.lblMailMerge041.Name = "lblMailMerge041"
        Me.lblMailMerge041.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge041.Text = ""
        Me.txtPrintDateMerge041.Location = New System.Drawing.Point(316, 584)
        Me.txtPrintDateMerge041.Name = "txtPrintDateMerge041"
        Me.txtPrintDateMerge041.Size = New System.Drawing.Size(150, 20)
        Me.PickDateMerge041.Location = New System.Drawing.Point(472, 584)
        Me.PickDateMerge041.Name = "PickDateMerge041"
        Me.PickDateMerge041.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge031.Location = New System.Drawing.Point(628, 584)
        Me.lblMailMerge031.Name = "lblMailMerge031"
        Me.lblMailMerge031.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge031.Text = ""
        Me.txtPrintDateMerge031.Location = New System.Drawing.Point(784, 584)
        Me.txtPrintDateMerge031.Name = "txtPrintDateMerge031"
        Me.txtPrintDateMerge031.Size = New System.Drawing.Size(150, 20)
        Me.PickDateMerge031.Location = New System.Drawing.Point(4, 609)
        Me.PickDateMerge031.Name = "PickDateMerge031"
        Me.PickDateMerge031.Size = New System.Drawing.Size(150, 20)
        Me.Label586.Location = New System.Drawing.Point(160, 609)
        Me.Label586.Name = "Label586"
        Me.Label586.Size = New System.Drawing.Size(150, 20)
        Me.Label599.Location = New System.Drawing.Point(316, 609)
        Me.Label599.Name = "Label599"
        Me.Label599.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge021.Location = New System.Drawing.Point(472, 609)
        Me.lblMailMerge021.Name = "lblMailMerge021"
        Me.lblMailMerge021.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge021.Text = ""
        Me.txtPrintDateMerge021.Location = New System.Drawing.Point(628, 609)
        Me.txtPrintDateMerge021.Name = "txtPrintDateMerge021"
        Me.txtPrintDateMerge021.Size = New System.Drawing.Size(150, 20)
        Me.PickDateMerge021.Location = New System.Drawing.Point(784, 609)
        Me.PickDateMerge021.Name = "PickDateMerge021"
        Me.PickDateMerge021.Size = New System.Drawing.Size(150, 20)
        Me.Label702.Location = New System.Drawing.Point(4, 634)
        Me.Label702.Name = "Label702"
        Me.Label702.Size = New System.Drawing.Size(150, 20)
        Me.Label691.Location = New System.Drawing.Point(160, 634)
        Me.Label691.Name = "Label691"
        Me.Label691.Size = New System.Drawing.Size(150, 20)
        Me.cboMergeGarnName251.Location = New System.Drawing.Point(4, 79)
        Me.cboMergeGarnName251.Name = "cboMergeGarnName251"
        Me.cboMergeGarnName251.Size = New System.Drawing.Size(150, 21)
        Me.cboMergeGarnName241.Location = New System.Drawing.Point(160, 79)
        Me.cboMergeGarnName241.Name = "cboMergeGarnName241"
        Me.cboMergeGarnName241.Size = New System.Drawing.Size(150, 21)
        Me.cboMergeGarnName231.Location = New System.Drawing.Point(316, 79)
        Me.cboMergeGarnName231.Name = "cboMergeGarnName231"
        Me.cboMergeGarnName231.Size = New System.Drawing.Size(150, 21)
        Me.cboMergeGarnName221.Location = New System.Drawing.Point(472, 79)
        Me.cboMergeGarnName221.Name = "cboMergeGarnName221"
        Me.cboMergeGarnName221.Size = New System.Drawing.Size(150, 21)
        Me.cboMergeGarnName211.Location = New System.Drawing.Point(628, 79)
        Me.cboMergeGarnName211.Name = "cboMergeGarnName211"
        Me.cboMergeGarnName211.Size = New System.Drawing.Size(150, 21)
        Me.txtMergeGarnID251.Location = New System.Drawing.Point(4, 105)
        Me.txtMergeGarnID251.Name = "txtMergeGarnID251"
        Me.txtMergeGarnID251.Size = New System.Drawing.Size(150, 20)
        Me.txtMergeGarnID241.Location = New System.Drawing.Point(160, 105)
        Me.txtMergeGarnID241.Name = "txtMergeGarnID241"
        Me.txtMergeGarnID241.Size = New System.Drawing.Size(150, 20)
        Me.txtMergeGarnID231.Location = New System.Drawing.Point(316, 105)
        Me.txtMergeGarnID231.Name = "txtMergeGarnID231"
        Me.txtMergeGarnID231.Size = New System.Drawing.Size(150, 20)
        Me.txtMergeGarnID221.Location = New System.Drawing.Point(472, 105)
        Me.txtMergeGarnID221.Name = "txtMergeGarnID221"
        Me.txtMergeGarnID221.Size = New System.Drawing.Size(150, 20)
        Me.txtMergeGarnID211.Location = New System.Drawing.Point(628, 105)
        Me.txtMergeGarnID211.Name = "txtMergeGarnID211"
        Me.txtMergeGarnID211.Size = New System.Drawing.Size(150, 20)
        Me.TabScheduledMailMerge2.Name = "TabScheduledMailMerge2"
        Me.TabScheduledMailMerge2.Text = "Scheduled Mail Merge 2"
        Me.TabScheduledMailMerge2.AutoScroll = True
        Me.TabScheduledMailMerge2.Controls.Add(Me.Label574)
        Me.TabScheduledMailMerge2.Controls.Add(Me.Label600)
        Me.TabScheduledMailMerge2.Controls.Add(Me.lblMailMerge122)
        Me.TabScheduledMailMerge2.Controls.Add(Me.txtPrintDateMerge122)
        Me.TabScheduledMailMerge2.Controls.Add(Me.PickDateMerge122)
        Me.TabScheduledMailMerge2.Controls.Add(Me.lblMailMerge162)
        Me.TabScheduledMailMerge2.Controls.Add(Me.txtPrintDateMerge162)
        Me.TabScheduledMailMerge2.Controls.Add(Me.PickDateMerge162)
        Me.TabScheduledMailMerge2.Controls.Add(Me.lblMailMerge172)
        Me.TabScheduledMailMerge2.Controls.Add(Me.txtPrintDateMerge172)
        Me.TabScheduledMailMerge2.Controls.Add(Me.PickDateMerge172)
        Me.TabScheduledMailMerge2.Controls.Add(Me.lblMailMerge012)
        Me.TabScheduledMailMerge2.Controls.Add(Me.txtPrintDateMerge012)
        Me.TabScheduledMailMerge2.Controls.Add(Me.PickDateMerge012)
        Me.TabScheduledMailMerge2.Controls.Add(Me.lblMailMerge152)
        Me.TabScheduledMailMerge2.Controls.Add(Me.txtPrintDateMerge152)
        Me.TabScheduledMailMerge2.Controls.Add(Me.PickDateMerge152)
        Me.TabScheduledMailMerge2.Controls.Add(Me.lblMailMerge142)
        Me.TabScheduledMailMerge2.Controls.Add(Me.txtPrintDateMerge142)
        Me.TabScheduledMailMerge2.Controls.Add(Me.PickDateMerge142)
        Me.TabScheduledMailMerge2.Controls.Add(Me.lblMailMerge132)
        Me.TabScheduledMailMerge2.Controls.Add(Me.txtPrintDateMerge132)
        Me.TabScheduledMailMerge2.Controls.Add(Me.PickDateMerge132)
        Me.TabScheduledMailMerge2.Controls.Add(Me.lblMailMerge112)
        Me.TabScheduledMailMerge2.Controls.Add(Me.txtPrintDateMerge112)
        Me.TabScheduledMailMerge2.Controls.Add(Me.PickDateMerge112)
        Me.TabScheduledMailMerge2.Controls.Add(Me.lblMailMerge102)
        Me.TabScheduledMailMerge2.Controls.Add(Me.txtPrintDateMerge102)
        Me.TabScheduledMailMerge2.Controls.Add(Me.PickDateMerge102)
        Me.TabScheduledMailMerge2.Controls.Add(Me.lblMailMerge092)
        Me.TabScheduledMailMerge2.Controls.Add(Me.txtPrintDateMerge092)
        Me.TabScheduledMailMerge2.Controls.Add(Me.PickDateMerge092)
        Me.TabScheduledMailMerge2.Controls.Add(Me.lblMailMerge082)
        Me.TabScheduledMailMerge2.Controls.Add(Me.txtPrintDateMerge082)
        Me.TabScheduledMailMerge2.Controls.Add(Me.PickDateMerge082)
        Me.TabScheduledMailMerge2.Controls.Add(Me.lblMailMerge072)
        Me.TabScheduledMailMerge2.Controls.Add(Me.txtPrintDateMerge072)
        Me.TabScheduledMailMerge2.Controls.Add(Me.PickDateMerge072)
        Me.TabScheduledMailMerge2.Controls.Add(Me.lblMailMerge062)
        Me.TabScheduledMailMerge2.Controls.Add(Me.txtPrintDateMerge062)
        Me.TabScheduledMailMerge2.Controls.Add(Me.PickDateMerge062)
        Me.TabScheduledMailMerge2.Controls.Add(Me.lblMailMerge052)
        Me.TabScheduledMailMerge2.Controls.Add(Me.txtPrintDateMerge052)
        Me.TabScheduledMailMerge2.Controls.Add(Me.PickDateMerge052)
        Me.TabScheduledMailMerge2.Controls.Add(Me.lblMailMerge042)
        Me.TabScheduledMailMerge2.Controls.Add(Me.txtPrintDateMerge042)
        Me.TabScheduledMailMerge2.Controls.Add(Me.PickDateMerge042)
        Me.TabScheduledMailMerge2.Controls.Add(Me.lblMailMerge032)
        Me.TabScheduledMailMerge2.Controls.Add(Me.txtPrintDateMerge032)
        Me.TabScheduledMailMerge2.Controls.Add(Me.PickDateMerge032)
        Me.TabScheduledMailMerge2.Controls.Add(Me.Label706)
        Me.TabScheduledMailMerge2.Controls.Add(Me.Label707)
        Me.TabScheduledMailMerge2.Controls.Add(Me.lblMailMerge022)
        Me.TabScheduledMailMerge2.Controls.Add(Me.txtPrintDateMerge022)
        Me.TabScheduledMailMerge2.Controls.Add(Me.PickDateMerge022)
        Me.TabScheduledMailMerge2.Controls.Add(Me.TabControl1)
        Me.txtMergeGarnID252.Location = New System.Drawing.Point(4, 4)
        Me.txtMergeGarnID252.Name = "txtMergeGarnID252"
        Me.txtMergeGarnID252.Size = New System.Drawing.Size(150, 20)
        Me.txtMergeGarnID242.Location = New System.Drawing.Point(160, 4)
        Me.txtMergeGarnID242.Name = "txtMergeGarnID242"
        Me.txtMergeGarnID242.Size = New System.Drawing.Size(150, 20)
        Me.txtMergeGarnID232.Location = New System.Drawing.Point(316, 4)
        Me.txtMergeGarnID232.Name = "txtMergeGarnID232"
        Me.txtMergeGarnID232.Size = New System.Drawing.Size(150, 20)
        Me.txtMergeGarnID222.Location = New System.Drawing.Point(472, 4)
        Me.txtMergeGarnID222.Name = "txtMergeGarnID222"
        Me.txtMergeGarnID222.Size = New System.Drawing.Size(150, 20)
        Me.txtMergeGarnID212.Location = New System.Drawing.Point(628, 4)
        Me.txtMergeGarnID212.Name = "txtMergeGarnID212"
        Me.txtMergeGarnID212.Size = New System.Drawing.Size(150, 20)
        Me.Label574.Location = New System.Drawing.Point(4, 409)
        Me.Label574.Name = "Label574"
        Me.Label574.Size = New System.Drawing.Size(150, 20)
        Me.cboMergeGarnName252.Location = New System.Drawing.Point(4, 29)
        Me.cboMergeGarnName252.Name = "cboMergeGarnName252"
        Me.cboMergeGarnName252.Size = New System.Drawing.Size(150, 21)
        Me.cboMergeGarnName242.Location = New System.Drawing.Point(160, 29)
        Me.cboMergeGarnName242.Name = "cboMergeGarnName242"
        Me.cboMergeGarnName242.Size = New System.Drawing.Size(150, 21)
        Me.cboMergeGarnName232.Location = New System.Drawing.Point(316, 29)
        Me.cboMergeGarnName232.Name = "cboMergeGarnName232"
        Me.cboMergeGarnName232.Size = New System.Drawing.Size(150, 21)
        Me.cboMergeGarnName222.Location = New System.Drawing.Point(472, 29)
        Me.cboMergeGarnName222.Name = "cboMergeGarnName222"
        Me.cboMergeGarnName222.Size = New System.Drawing.Size(150, 21)
        Me.cboMergeGarnName212.Location = New System.Drawing.Point(628, 29)
        Me.cboMergeGarnName212.Name = "cboMergeGarnName212"
        Me.cboMergeGarnName212.Size = New System.Drawing.Size(150, 21)
        Me.Label600.Location = New System.Drawing.Point(160, 409)
        Me.Label600.Name = "Label600"
        Me.Label600.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge122.Location = New System.Drawing.Point(316, 409)
        Me.lblMailMerge122.Name = "lblMailMerge122"
        Me.lblMailMerge122.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge122.Text = "Mail Merge 122"
        Me.txtPrintDateMerge122.Location = New System.Drawing.Point(472, 409)
        Me.txtPrintDateMerge122.Name = "txtPrintDateMerge122"
        Me.txtPrintDateMerge122.Size = New System.Drawing.Size(150, 20)
        Me.PickDateMerge122.Location = New System.Drawing.Point(628, 409)
        Me.PickDateMerge122.Name = "PickDateMerge122"
        Me.PickDateMerge122.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge162.Location = New System.Drawing.Point(784, 409)
        Me.lblMailMerge162.Name = "lblMailMerge162"
        Me.lblMailMerge162.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge162.Text = "Mail Merge 162"
        Me.txtPrintDateMerge162.Location = New System.Drawing.Point(4, 434)
        Me.txtPrintDateMerge162.Name = "txtPrintDateMerge162"
        Me.txtPrintDateMerge162.Size = New System.Drawing.Size(150, 20)
        Me.PickDateMerge162.Location = New System.Drawing.Point(160, 434)
        Me.PickDateMerge162.Name = "PickDateMerge162"
        Me.PickDateMerge162.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge202.Location = New System.Drawing.Point(4, 4)
        Me.lblMailMerge202.Name = "lblMailMerge202"
        Me.lblMailMerge202.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge202.Text = "Mail Merge 202"
        Me.txtPrintDateMerge202.Location = New System.Drawing.Point(160, 4)
        Me.txtPrintDateMerge202.Name = "txtPrintDateMerge202"
        Me.txtPrintDateMerge202.Size = New System.Drawing.Size(150, 20)
        Me.PickDateMerge202.Location = New System.Drawing.Point(316, 4)
        Me.PickDateMerge202.Name = "PickDateMerge202"
        Me.PickDateMerge202.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge192.Location = New System.Drawing.Point(472, 4)
        Me.lblMailMerge192.Name = "lblMailMerge192"
        Me.lblMailMerge192.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge192.Text = "Mail Merge 192"
        Me.txtPrintDateMerge192.Location = New System.Drawing.Point(628, 4)
        Me.txtPrintDateMerge192.Name = "txtPrintDateMerge192"
        Me.txtPrintDateMerge192.Size = New System.Drawing.Size(150, 20)
        Me.PickDateMerge192.Location = New System.Drawing.Point(4, 29)
        Me.PickDateMerge192.Name = "PickDateMerge192"
        Me.PickDateMerge192.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge182.Location = New System.Drawing.Point(160, 29)
        Me.lblMailMerge182.Name = "lblMailMerge182"
        Me.lblMailMerge182.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge182.Text = "Mail Merge 182"
        Me.txtPrintDateMerge182.Location = New System.Drawing.Point(316, 29)
        Me.txtPrintDateMerge182.Name = "txtPrintDateMerge182"
        Me.txtPrintDateMerge182.Size = New System.Drawing.Size(150, 20)
        Me.PickDateMerge182.Location = New System.Drawing.Point(472, 29)
        Me.PickDateMerge182.Name = "PickDateMerge182"
        Me.PickDateMerge182.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge172.Location = New System.Drawing.Point(316, 434)
        Me.lblMailMerge172.Name = "lblMailMerge172"
        Me.lblMailMerge172.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge172.Text = "Mail Merge 172"
        Me.txtPrintDateMerge172.Location = New System.Drawing.Point(472, 434)
        Me.txtPrintDateMerge172.Name = "txtPrintDateMerge172"
        Me.txtPrintDateMerge172.Size = New System.Drawing.Size(150, 20)
        Me.PickDateMerge172.Location = New System.Drawing.Point(628, 434)
        Me.PickDateMerge172.Name = "PickDateMerge172"
        Me.PickDateMerge172.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge252.Location = New System.Drawing.Point(4, 55)
        Me.lblMailMerge252.Name = "lblMailMerge252"
        Me.lblMailMerge252.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge252.Text = "Mail Merge 252"
        Me.txtPrintDateMerge252.Location = New System.Drawing.Point(160, 55)
        Me.txtPrintDateMerge252.Name = "txtPrintDateMerge252"
        Me.txtPrintDateMerge252.Size = New System.Drawing.Size(150, 20)
        Me.PickDateMerge252.Location = New System.Drawing.Point(316, 55)
        Me.PickDateMerge252.Name = "PickDateMerge252"
        Me.PickDateMerge252.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge242.Location = New System.Drawing.Point(472, 55)
        Me.lblMailMerge242.Name = "lblMailMerge242"
        Me.lblMailMerge242.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge242.Text = "Mail Merge 242"
        Me.txtPrintDateMerge242.Location = New System.Drawing.Point(628, 55)
        Me.txtPrintDateMerge242.Name = "txtPrintDateMerge242"
        Me.txtPrintDateMerge242.Size = New System.Drawing.Size(150, 20)
        Me.PickDateMerge242.Location = New System.Drawing.Point(4, 80)
        Me.PickDateMerge242.Name = "PickDateMerge242"
        Me.PickDateMerge242.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge232.Location = New System.Drawing.Point(160, 80)
        Me.lblMailMerge232.Name = "lblMailMerge232"
        Me.lblMailMerge232.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge232.Text = "Mail Merge 232"
        Me.txtPrintDateMerge232.Location = New System.Drawing.Point(316, 80)
        Me.txtPrintDateMerge232.Name = "txtPrintDateMerge232"
        Me.txtPrintDateMerge232.Size = New System.Drawing.Size(150, 20)
        Me.PickDateMerge232.Location = New System.Drawing.Point(472, 80)
        Me.PickDateMerge232.Name = "PickDateMerge232"
        Me.PickDateMerge232.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge222.Location = New System.Drawing.Point(628, 80)
        Me.lblMailMerge222.Name = "lblMailMerge222"
        Me.lblMailMerge222.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge222.Text = "Mail Merge 222"
        Me.txtPrintDateMerge222.Location = New System.Drawing.Point(4, 105)
        Me.txtPrintDateMerge222.Name = "txtPrintDateMerge222"
        Me.txtPrintDateMerge222.Size = New System.Drawing.Size(150, 20)
        Me.PickDateMerge222.Location = New System.Drawing.Point(160, 105)
        Me.PickDateMerge222.Name = "PickDateMerge222"
        Me.PickDateMerge222.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge212.Location = New System.Drawing.Point(316, 105)
        Me.lblMailMerge212.Name = "lblMailMerge212"
        Me.lblMailMerge212.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge212.Text = "Mail Merge 212"
        Me.txtPrintDateMerge212.Location = New System.Drawing.Point(472, 105)
        Me.txtPrintDateMerge212.Name = "txtPrintDateMerge212"
        Me.txtPrintDateMerge212.Size = New System.Drawing.Size(150, 20)
        Me.PickDateMerge212.Location = New System.Drawing.Point(628, 105)
        Me.PickDateMerge212.Name = "PickDateMerge212"
        Me.PickDateMerge212.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge012.Location = New System.Drawing.Point(784, 434)
        Me.lblMailMerge012.Name = "lblMailMerge012"
        Me.lblMailMerge012.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge012.Text = "Mail Merge 012"
        Me.txtPrintDateMerge012.Location = New System.Drawing.Point(4, 459)
        Me.txtPrintDateMerge012.Name = "txtPrintDateMerge012"
        Me.txtPrintDateMerge012.Size = New System.Drawing.Size(150, 20)
        Me.PickDateMerge012.Location = New System.Drawing.Point(160, 459)
        Me.PickDateMerge012.Name = "PickDateMerge012"
        Me.PickDateMerge012.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge152.Location = New System.Drawing.Point(316, 459)
        Me.lblMailMerge152.Name = "lblMailMerge152"
        Me.lblMailMerge152.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge152.Text = "Mail Merge 152"
        Me.txtPrintDateMerge152.Location = New System.Drawing.Point(472, 459)
        Me.txtPrintDateMerge152.Name = "txtPrintDateMerge152"
        Me.txtPrintDateMerge152.Size = New System.Drawing.Size(150, 20)
        Me.PickDateMerge152.Location = New System.Drawing.Point(628, 459)
        Me.PickDateMerge152.Name = "PickDateMerge152"
        Me.PickDateMerge152.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge142.Location = New System.Drawing.Point(784, 459)
        Me.lblMailMerge142.Name = "lblMailMerge142"
        Me.lblMailMerge142.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge142.Text = "Mail Merge 142"
        Me.txtPrintDateMerge142.Location = New System.Drawing.Point(4, 484)
        Me.txtPrintDateMerge142.Name = "txtPrintDateMerge142"
        Me.txtPrintDateMerge142.Size = New System.Drawing.Size(150, 20)
        Me.PickDateMerge142.Location = New System.Drawing.Point(160, 484)
        Me.PickDateMerge142.Name = "PickDateMerge142"
        Me.PickDateMerge142.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge132.Location = New System.Drawing.Point(316, 484)
        Me.lblMailMerge132.Name = "lblMailMerge132"
        Me.lblMailMerge132.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge132.Text = "Mail Merge 132"
        Me.txtPrintDateMerge132.Location = New System.Drawing.Point(472, 484)
        Me.txtPrintDateMerge132.Name = "txtPrintDateMerge132"
        Me.txtPrintDateMerge132.Size = New System.Drawing.Size(150, 20)
        Me.PickDateMerge132.Location = New System.Drawing.Point(628, 484)
        Me.PickDateMerge132.Name = "PickDateMerge132"
        Me.PickDateMerge132.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge112.Location = New System.Drawing.Point(784, 484)
        Me.lblMailMerge112.Name = "lblMailMerge112"
        Me.lblMailMerge112.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge112.Text = "Mail Merge 112"
        Me.txtPrintDateMerge112.Location = New System.Drawing.Point(4, 509)
        Me.txtPrintDateMerge112.Name = "txtPrintDateMerge112"
        Me.txtPrintDateMerge112.Size = New System.Drawing.Size(150, 20)
        Me.PickDateMerge112.Location = New System.Drawing.Point(160, 509)
        Me.PickDateMerge112.Name = "PickDateMerge112"
        Me.PickDateMerge112.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge102.Location = New System.Drawing.Point(316, 509)
        Me.lblMailMerge102.Name = "lblMailMerge102"
        Me.lblMailMerge102.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge102.Text = "Mail Merge 102"
        Me.txtPrintDateMerge102.Location = New System.Drawing.Point(472, 509)
        Me.txtPrintDateMerge102.Name = "txtPrintDateMerge102"
        Me.txtPrintDateMerge102.Size = New System.Drawing.Size(150, 20)
        Me.PickDateMerge102.Location = New System.Drawing.Point(628, 509)
        Me.PickDateMerge102.Name = "PickDateMerge102"
        Me.PickDateMerge102.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge092.Location = New System.Drawing.Point(784, 509)
        Me.lblMailMerge092.Name = "lblMailMerge092"
        Me.lblMailMerge092.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge092.Text = "Mail Merge 092"
        Me.txtPrintDateMerge092.Location = New System.Drawing.Point(4, 534)
        Me.txtPrintDateMerge092.Name = "txtPrintDateMerge092"
        Me.txtPrintDateMerge092.Size = New System.Drawing.Size(150, 20)
        Me.PickDateMerge092.Location = New System.Drawing.Point(160, 534)
        Me.PickDateMerge092.Name = "PickDateMerge092"
        Me.PickDateMerge092.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge082.Location = New System.Drawing.Point(316, 534)
        Me.lblMailMerge082.Name = "lblMailMerge082"
        Me.lblMailMerge082.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge082.Text = "Mail Merge 082"
        Me.txtPrintDateMerge082.Location = New System.Drawing.Point(472, 534)
        Me.txtPrintDateMerge082.Name = "txtPrintDateMerge082"
        Me.txtPrintDateMerge082.Size = New System.Drawing.Size(150, 20)
        Me.PickDateMerge082.Location = New System.Drawing.Point(628, 534)
        Me.PickDateMerge082.Name = "PickDateMerge082"
        Me.PickDateMerge082.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge072.Location = New System.Drawing.Point(784, 534)
        Me.lblMailMerge072.Name = "lblMailMerge072"
        Me.lblMailMerge072.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge072.Text = "Mail Merge 072"
        Me.txtPrintDateMerge072.Location = New System.Drawing.Point(4, 559)
        Me.txtPrintDateMerge072.Name = "txtPrintDateMerge072"
        Me.txtPrintDateMerge072.Size = New System.Drawing.Size(150, 20)
        Me.PickDateMerge072.Location = New System.Drawing.Point(160, 559)
        Me.PickDateMerge072.Name = "PickDateMerge072"
        Me.PickDateMerge072.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge062.Location = New System.Drawing.Point(316, 559)
        Me.lblMailMerge062.Name = "lblMailMerge062"
        Me.lblMailMerge062.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge062.Text = "Mail Merge 062"
        Me.txtPrintDateMerge062.Location = New System.Drawing.Point(472, 559)
        Me.txtPrintDateMerge062.Name = "txtPrintDateMerge062"
        Me.txtPrintDateMerge062.Size = New System.Drawing.Size(150, 20)
        Me.PickDateMerge062.Location = New System.Drawing.Point(628, 559)
        Me.PickDateMerge062.Name = "PickDateMerge062"
        Me.PickDateMerge062.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge052.Location = New System.Drawing.Point(784, 559)
        Me.lblMailMerge052.Name = "lblMailMerge052"
        Me.lblMailMerge052.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge052.Text = "Mail Merge 052"
        Me.txtPrintDateMerge052.Location = New System.Drawing.Point(4, 584)
        Me.txtPrintDateMerge052.Name = "txtPrintDateMerge052"
        Me.txtPrintDateMerge052.Size = New System.Drawing.Size(150, 20)
        Me.PickDateMerge052.Location = New System.Drawing.Point(160, 584)
        Me.PickDateMerge052.Name = "PickDateMerge052"
        Me.PickDateMerge052.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge042.Location = New System.Drawing.Point(316, 584)
        Me.lblMailMerge042.Name = "lblMailMerge042"
        Me.lblMailMerge042.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge042.Text = "Mail Merge 042"
        Me.txtPrintDateMerge042.Location = New System.Drawing.Point(472, 584)
        Me.txtPrintDateMerge042.Name = "txtPrintDateMerge042"
        Me.txtPrintDateMerge042.Size = New System.Drawing.Size(150, 20)
        Me.PickDateMerge042.Location = New System.Drawing.Point(628, 584)
        Me.PickDateMerge042.Name = "PickDateMerge042"
        Me.PickDateMerge042.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge032.Location = New System.Drawing.Point(784, 584)
        Me.lblMailMerge032.Name = "lblMailMerge032"
        Me.lblMailMerge032.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge032.Text = "Mail Merge 032"
        Me.txtPrintDateMerge032.Location = New System.Drawing.Point(4, 609)
        Me.txtPrintDateMerge032.Name = "txtPrintDateMerge032"
        Me.txtPrintDateMerge032.Size = New System.Drawing.Size(150, 20)
        Me.PickDateMerge032.Location = New System.Drawing.Point(160, 609)
        Me.PickDateMerge032.Name = "PickDateMerge032"
        Me.PickDateMerge032.Size = New System.Drawing.Size(150, 20)
        Me.Label706.Location = New System.Drawing.Point(316, 609)
        Me.Label706.Name = "Label706"
        Me.Label706.Size = New System.Drawing.Size(150, 20)
        Me.Label707.Location = New System.Drawing.Point(472, 609)
        Me.Label707.Name = "Label707"
        Me.Label707.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge022.Location = New System.Drawing.Point(628, 609)
        Me.lblMailMerge022.Name = "lblMailMerge022"
        Me.lblMailMerge022.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge022.Text = "Mail Merge 022"
        Me.txtPrintDateMerge022.Location = New System.Drawing.Point(784, 609)
        Me.txtPrintDateMerge022.Name = "txtPrintDateMerge022"
        Me.txtPrintDateMerge022.Size = New System.Drawing.Size(150, 20)
        Me.PickDateMerge022.Location = New System.Drawing.Point(4, 634)
        Me.PickDateMerge022.Name = "PickDateMerge022"
        Me.PickDateMerge022.Size = New System.Drawing.Size(150, 20)
        Me.lstMergeGarnNameList.Location = New System.Drawing.Point(316, 634)
        Me.lstMergeGarnNameList.Name = "lstMergeGarnNameList"
        Me.lstMergeGarnNameList.Size = New System.Drawing.Size(310, 95)
        Me.lstMergeGarnIDList.Location = New System.Drawing.Point(632, 634)
        Me.lstMergeGarnIDList.Name = "lstMergeGarnIDList"
        Me.lstMergeGarnIDList.Size = New System.Drawing.Size(310, 95)
        Me.chkSaveClientNote.Location = New System.Drawing.Point(160, 870)
        Me.chkSaveClientNote.Name = "chkSaveClientNote"
        Me.chkSaveClientNote.Size = New System.Drawing.Size(150, 20)
        Me.chkSaveClientNote.Text = "Save Client Note"
        Me.cboSubStatusJ.Location = New System.Drawing.Point(747, 232)
        Me.cboSubStatusJ.Name = "cboSubStatusJ"
        Me.cboSubStatusJ.Size = New System.Drawing.Size(150, 21)
        Me.Panel51.Location = New System.Drawing.Point(328, 4)
        Me.Panel51.Name = "Panel51"
        Me.Panel51.Size = New System.Drawing.Size(162, 30)
        Me.Panel51.AutoScroll = True
        Me.Panel51.Controls.Add(Me.Label601)
        Me.Label601.Location = New System.Drawing.Point(4, 4)
        Me.Label601.Name = "Label601"
        Me.Label601.Size = New System.Drawing.Size(150, 20)
        Me.rdoPendingBK.Location = New System.Drawing.Point(4, 260)
        Me.rdoPendingBK.Name = "rdoPendingBK"
        Me.rdoPendingBK.AutoCheck = False
        Me.rdoPendingBK.Size = New System.Drawing.Size(150, 20)
        Me.rdoPendingBK.Text = "Pending BK"
        Me.cboSubStatusS.Location = New System.Drawing.Point(160, 260)
        Me.cboSubStatusS.Name = "cboSubStatusS"
        Me.cboSubStatusS.Size = New System.Drawing.Size(150, 21)
        Me.cboSubStatusC.Location = New System.Drawing.Point(316, 260)
        Me.cboSubStatusC.Name = "cboSubStatusC"
        Me.cboSubStatusC.Size = New System.Drawing.Size(150, 21)
        Me.Label603.Location = New System.Drawing.Point(316, 870)
        Me.Label603.Name = "Label603"
        Me.Label603.Size = New System.Drawing.Size(150, 20)
        Me.Label604.Location = New System.Drawing.Point(472, 870)
        Me.Label604.Name = "Label604"
        Me.Label604.Size = New System.Drawing.Size(150, 20)
        Me.Label609.Location = New System.Drawing.Point(628, 870)
        Me.Label609.Name = "Label609"
        Me.Label609.Size = New System.Drawing.Size(150, 20)
        Me.Label620.Location = New System.Drawing.Point(784, 870)
        Me.Label620.Name = "Label620"
        Me.Label620.Size = New System.Drawing.Size(150, 20)
        Me.Label623.Location = New System.Drawing.Point(4, 895)
        Me.Label623.Name = "Label623"
        Me.Label623.Size = New System.Drawing.Size(150, 20)
        Me.Label623.Text = "Company User"
        Me.txtCompanyUser.Location = New System.Drawing.Point(160, 895)
        Me.txtCompanyUser.Name = "txtCompanyUser"
        Me.txtCompanyUser.Size = New System.Drawing.Size(150, 20)
        Me.TxtUserName.Location = New System.Drawing.Point(316, 895)
        Me.TxtUserName.Name = "TxtUserName"
        Me.TxtUserName.Size = New System.Drawing.Size(150, 20)
        Me.txtCPassword.Location = New System.Drawing.Point(472, 895)
        Me.txtCPassword.Name = "txtCPassword"
        Me.txtCPassword.Size = New System.Drawing.Size(150, 20)
        Me.txtMergeGarnName211.Location = New System.Drawing.Point(4, 130)
        Me.txtMergeGarnName211.Name = "txtMergeGarnName211"
        Me.txtMergeGarnName211.Size = New System.Drawing.Size(150, 20)
        Me.txtMergeGarnName221.Location = New System.Drawing.Point(160, 130)
        Me.txtMergeGarnName221.Name = "txtMergeGarnName221"
        Me.txtMergeGarnName221.Size = New System.Drawing.Size(150, 20)
        Me.txtMergeGarnName231.Location = New System.Drawing.Point(316, 130)
        Me.txtMergeGarnName231.Name = "txtMergeGarnName231"
        Me.txtMergeGarnName231.Size = New System.Drawing.Size(150, 20)
        Me.txtMergeGarnName241.Location = New System.Drawing.Point(472, 130)
        Me.txtMergeGarnName241.Name = "txtMergeGarnName241"
        Me.txtMergeGarnName241.Size = New System.Drawing.Size(150, 20)
        Me.txtMergeGarnName251.Location = New System.Drawing.Point(628, 130)
        Me.txtMergeGarnName251.Name = "txtMergeGarnName251"
        Me.txtMergeGarnName251.Size = New System.Drawing.Size(150, 20)
        Me.txtMergeGarnName212.Location = New System.Drawing.Point(4, 130)
        Me.txtMergeGarnName212.Name = "txtMergeGarnName212"
        Me.txtMergeGarnName212.Size = New System.Drawing.Size(150, 20)
        Me.txtMergeGarnName222.Location = New System.Drawing.Point(160, 130)
        Me.txtMergeGarnName222.Name = "txtMergeGarnName222"
        Me.txtMergeGarnName222.Size = New System.Drawing.Size(150, 20)
        Me.txtMergeGarnName232.Location = New System.Drawing.Point(316, 130)
        Me.txtMergeGarnName232.Name = "txtMergeGarnName232"
        Me.txtMergeGarnName232.Size = New System.Drawing.Size(150, 20)
        Me.txtMergeGarnName242.Location = New System.Drawing.Point(472, 130)
        Me.txtMergeGarnName242.Name = "txtMergeGarnName242"
        Me.txtMergeGarnName242.Size = New System.Drawing.Size(150, 20)
        Me.txtMergeGarnName252.Location = New System.Drawing.Point(628, 130)
        Me.txtMergeGarnName252.Name = "txtMergeGarnName252"
        Me.txtMergeGarnName252.Size = New System.Drawing.Size(150, 20)
        Me.Panel16.Location = New System.Drawing.Point(496, 4)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(478, 30)
        Me.Panel16.AutoScroll = True
        Me.Panel16.Controls.Add(Me.Label627)
        Me.Panel16.Controls.Add(Me.ProgressBar4)
        Me.Label627.Location = New System.Drawing.Point(4, 4)
        Me.Label627.Name = "Label627"
        Me.Label627.Size = New System.Drawing.Size(150, 20)
        Me.ProgressBar4.Location = New System.Drawing.Point(160, 4)
        Me.ProgressBar4.Name = "ProgressBar4"
        Me.ProgressBar4.Size = New System.Drawing.Size(310, 20)
        Me.TimerLoad.Enabled = True
        Me.lblReviewAssigned2.Location = New System.Drawing.Point(628, 333)
        Me.lblReviewAssigned2.Name = "lblReviewAssigned2"
        Me.lblReviewAssigned2.Size = New System.Drawing.Size(150, 20)
        Me.lblReviewAssigned2.Text = ""
        Me.lblReviewAssigned3.Location = New System.Drawing.Point(784, 333)
        Me.lblReviewAssigned3.Name = "lblReviewAssigned3"
        Me.lblReviewAssigned3.Size = New System.Drawing.Size(150, 20)
        Me.lblReviewAssigned3.Text = ""
        Me.lblReviewAssigned4.Location = New System.Drawing.Point(4, 359)
        Me.lblReviewAssigned4.Name = "lblReviewAssigned4"
        Me.lblReviewAssigned4.Size = New System.Drawing.Size(150, 20)
        Me.lblReviewAssigned4.Text = ""
        Me.lblReviewAssigned5.Location = New System.Drawing.Point(160, 359)
        Me.lblReviewAssigned5.Name = "lblReviewAssigned5"
        Me.lblReviewAssigned5.Size = New System.Drawing.Size(150, 20)
        Me.lblReviewAssigned5.Text = ""
        Me.lblReviewAssigned6.Location = New System.Drawing.Point(316, 359)
        Me.lblReviewAssigned6.Name = "lblReviewAssigned6"
        Me.lblReviewAssigned6.Size = New System.Drawing.Size(150, 20)
        Me.lblReviewAssigned6.Text = ""
        Me.lblReviewAssigned7.Location = New System.Drawing.Point(472, 359)
        Me.lblReviewAssigned7.Name = "lblReviewAssigned7"
        Me.lblReviewAssigned7.Size = New System.Drawing.Size(150, 20)
        Me.lblReviewAssigned7.Text = ""
        Me.lblReviewAssigned8.Location = New System.Drawing.Point(628, 359)
        Me.lblReviewAssigned8.Name = "lblReviewAssigned8"
        Me.lblReviewAssigned8.Size = New System.Drawing.Size(150, 20)
        Me.lblReviewAssigned8.Text = ""
        Me.lblReviewAssigned9.Location = New System.Drawing.Point(784, 359)
        Me.lblReviewAssigned9.Name = "lblReviewAssigned9"
        Me.lblReviewAssigned9.Size = New System.Drawing.Size(150, 20)
        Me.lblReviewAssigned9.Text = ""
        Me.lblReviewAssigned10.Location = New System.Drawing.Point(4, 384)
        Me.lblReviewAssigned10.Name = "lblReviewAssigned10"
        Me.lblReviewAssigned10.Size = New System.Drawing.Size(150, 20)
        Me.lblReviewAssigned10.Text = ""
        Me.lblReviewAssigned1.Location = New System.Drawing.Point(160, 384)
        Me.lblReviewAssigned1.Name = "lblReviewAssigned1"
        Me.lblReviewAssigned1.Size = New System.Drawing.Size(150, 20)
        Me.lblReviewAssigned1.Text = ""
        Me.cmdSaveGarnishment.Location = New System.Drawing.Point(4, 1051)
        Me.cmdSaveGarnishment.Name = "cmdSaveGarnishment"
        Me.cmdSaveGarnishment.Size = New System.Drawing.Size(150, 23)
        Me.cmdSaveGarnishment.Text = "Save Garnishment"
        Me.txtRecordID5.Location = New System.Drawing.Point(472, 391)
        Me.txtRecordID5.Name = "txtRecordID5"
        Me.txtRecordID5.Size = New System.Drawing.Size(150, 20)
        Me.txtRecordID4.Location = New System.Drawing.Point(628, 391)
        Me.txtRecordID4.Name = "txtRecordID4"
        Me.txtRecordID4.Size = New System.Drawing.Size(150, 20)
        Me.txtRecordID3.Location = New System.Drawing.Point(4, 416)
        Me.txtRecordID3.Name = "txtRecordID3"
        Me.txtRecordID3.Size = New System.Drawing.Size(150, 20)
        Me.txtRecordID2.Location = New System.Drawing.Point(160, 416)
        Me.txtRecordID2.Name = "txtRecordID2"
        Me.txtRecordID2.Size = New System.Drawing.Size(150, 20)
        Me.txtRecordID1.Location = New System.Drawing.Point(316, 416)
        Me.txtRecordID1.Name = "txtRecordID1"
        Me.txtRecordID1.Size = New System.Drawing.Size(150, 20)
        Me.cmdDial21.Location = New System.Drawing.Point(472, 1038)
        Me.cmdDial21.Name = "cmdDial21"
        Me.cmdDial21.Size = New System.Drawing.Size(150, 23)
        Me.cmdDial21.Text = "Dial 21"
        Me.cmdDial11.Location = New System.Drawing.Point(628, 1038)
        Me.cmdDial11.Name = "cmdDial11"
        Me.cmdDial11.Size = New System.Drawing.Size(150, 23)
        Me.cmdDial11.Text = "Dial 11"
        Me.cmdDial12.Location = New System.Drawing.Point(788, 991)
        Me.cmdDial12.Name = "cmdDial12"
        Me.cmdDial12.Size = New System.Drawing.Size(150, 23)
        Me.cmdDial12.Text = "Dial 12"
        Me.cmdDial22.Location = New System.Drawing.Point(4, 1091)
        Me.cmdDial22.Name = "cmdDial22"
        Me.cmdDial22.Size = New System.Drawing.Size(150, 23)
        Me.cmdDial22.Text = "Dial 22"
        Me.TabControl1.Location = New System.Drawing.Point(4, 4)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.Size = New System.Drawing.Size(958, 400)
        Me.TabControl1.Text = "Control 1"
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Text = "Garnishee 18-20"
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.Controls.Add(Me.lblMailMerge202)
        Me.TabPage1.Controls.Add(Me.txtPrintDateMerge202)
        Me.TabPage1.Controls.Add(Me.PickDateMerge202)
        Me.TabPage1.Controls.Add(Me.lblMailMerge192)
        Me.TabPage1.Controls.Add(Me.txtPrintDateMerge192)
        Me.TabPage1.Controls.Add(Me.PickDateMerge192)
        Me.TabPage1.Controls.Add(Me.lblMailMerge182)
        Me.TabPage1.Controls.Add(Me.txtPrintDateMerge182)
        Me.TabPage1.Controls.Add(Me.PickDateMerge182)
        Me.TabPage1.Controls.Add(Me.txtMergeGarnName182)
        Me.TabPage1.Controls.Add(Me.txtMergeGarnName192)
        Me.TabPage1.Controls.Add(Me.txtMergeGarnName202)
        Me.TabPage1.Controls.Add(Me.cboMergeGarnName202)
        Me.TabPage1.Controls.Add(Me.cboMergeGarnName192)
        Me.TabPage1.Controls.Add(Me.cboMergeGarnName182)
        Me.TabPage1.Controls.Add(Me.Label598)
        Me.TabPage1.Controls.Add(Me.Label597)
        Me.TabPage1.Controls.Add(Me.txtMergeGarnID202)
        Me.TabPage1.Controls.Add(Me.txtMergeGarnID192)
        Me.TabPage1.Controls.Add(Me.txtMergeGarnID182)
        Me.TabPage1.Controls.Add(Me.lblMailMerge202B)
        Me.TabPage1.Controls.Add(Me.lblMailMerge192B)
        Me.TabPage1.Controls.Add(Me.lblMailMerge182B)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Text = "Garnishee 21-25"
        Me.TabPage5.AutoScroll = True
        Me.TabPage5.Controls.Add(Me.txtMergeGarnID252)
        Me.TabPage5.Controls.Add(Me.txtMergeGarnID242)
        Me.TabPage5.Controls.Add(Me.txtMergeGarnID232)
        Me.TabPage5.Controls.Add(Me.txtMergeGarnID222)
        Me.TabPage5.Controls.Add(Me.txtMergeGarnID212)
        Me.TabPage5.Controls.Add(Me.cboMergeGarnName252)
        Me.TabPage5.Controls.Add(Me.cboMergeGarnName242)
        Me.TabPage5.Controls.Add(Me.cboMergeGarnName232)
        Me.TabPage5.Controls.Add(Me.cboMergeGarnName222)
        Me.TabPage5.Controls.Add(Me.cboMergeGarnName212)
        Me.TabPage5.Controls.Add(Me.lblMailMerge252)
        Me.TabPage5.Controls.Add(Me.txtPrintDateMerge252)
        Me.TabPage5.Controls.Add(Me.PickDateMerge252)
        Me.TabPage5.Controls.Add(Me.lblMailMerge242)
        Me.TabPage5.Controls.Add(Me.txtPrintDateMerge242)
        Me.TabPage5.Controls.Add(Me.PickDateMerge242)
        Me.TabPage5.Controls.Add(Me.lblMailMerge232)
        Me.TabPage5.Controls.Add(Me.txtPrintDateMerge232)
        Me.TabPage5.Controls.Add(Me.PickDateMerge232)
        Me.TabPage5.Controls.Add(Me.lblMailMerge222)
        Me.TabPage5.Controls.Add(Me.txtPrintDateMerge222)
        Me.TabPage5.Controls.Add(Me.PickDateMerge222)
        Me.TabPage5.Controls.Add(Me.lblMailMerge212)
        Me.TabPage5.Controls.Add(Me.txtPrintDateMerge212)
        Me.TabPage5.Controls.Add(Me.PickDateMerge212)
        Me.TabPage5.Controls.Add(Me.txtMergeGarnName212)
        Me.TabPage5.Controls.Add(Me.txtMergeGarnName222)
        Me.TabPage5.Controls.Add(Me.txtMergeGarnName232)
        Me.TabPage5.Controls.Add(Me.txtMergeGarnName242)
        Me.TabPage5.Controls.Add(Me.txtMergeGarnName252)
        Me.TabPage5.Controls.Add(Me.lblMailMerge212B)
        Me.TabPage5.Controls.Add(Me.lblMailMerge222B)
        Me.TabPage5.Controls.Add(Me.lblMailMerge232B)
        Me.TabPage5.Controls.Add(Me.lblMailMerge242B)
        Me.TabPage5.Controls.Add(Me.lblMailMerge252B)
        Me.txtMergeGarnName182.Location = New System.Drawing.Point(628, 29)
        Me.txtMergeGarnName182.Name = "txtMergeGarnName182"
        Me.txtMergeGarnName182.Size = New System.Drawing.Size(150, 20)
        Me.txtMergeGarnName192.Location = New System.Drawing.Point(4, 54)
        Me.txtMergeGarnName192.Name = "txtMergeGarnName192"
        Me.txtMergeGarnName192.Size = New System.Drawing.Size(150, 20)
        Me.txtMergeGarnName202.Location = New System.Drawing.Point(160, 54)
        Me.txtMergeGarnName202.Name = "txtMergeGarnName202"
        Me.txtMergeGarnName202.Size = New System.Drawing.Size(150, 20)
        Me.cboMergeGarnName202.Location = New System.Drawing.Point(316, 54)
        Me.cboMergeGarnName202.Name = "cboMergeGarnName202"
        Me.cboMergeGarnName202.Size = New System.Drawing.Size(150, 21)
        Me.cboMergeGarnName192.Location = New System.Drawing.Point(472, 54)
        Me.cboMergeGarnName192.Name = "cboMergeGarnName192"
        Me.cboMergeGarnName192.Size = New System.Drawing.Size(150, 21)
        Me.cboMergeGarnName182.Location = New System.Drawing.Point(628, 54)
        Me.cboMergeGarnName182.Name = "cboMergeGarnName182"
        Me.cboMergeGarnName182.Size = New System.Drawing.Size(150, 21)
        Me.Label598.Location = New System.Drawing.Point(4, 80)
        Me.Label598.Name = "Label598"
        Me.Label598.Size = New System.Drawing.Size(150, 20)
        Me.Label597.Location = New System.Drawing.Point(160, 80)
        Me.Label597.Name = "Label597"
        Me.Label597.Size = New System.Drawing.Size(150, 20)
        Me.Label597.Text = "Merge Garn ID 202"
        Me.txtMergeGarnID202.Location = New System.Drawing.Point(316, 80)
        Me.txtMergeGarnID202.Name = "txtMergeGarnID202"
        Me.txtMergeGarnID202.Size = New System.Drawing.Size(150, 20)
        Me.txtMergeGarnID192.Location = New System.Drawing.Point(472, 80)
        Me.txtMergeGarnID192.Name = "txtMergeGarnID192"
        Me.txtMergeGarnID192.Size = New System.Drawing.Size(150, 20)
        Me.txtMergeGarnID182.Location = New System.Drawing.Point(628, 80)
        Me.txtMergeGarnID182.Name = "txtMergeGarnID182"
        Me.txtMergeGarnID182.Size = New System.Drawing.Size(150, 20)
        Me.TabControl2.Location = New System.Drawing.Point(4, 4)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.Size = New System.Drawing.Size(958, 400)
        Me.TabControl2.Text = "Control 2"
        Me.TabControl2.Controls.Add(Me.TabPage6)
        Me.TabControl2.Controls.Add(Me.TabPage7)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Text = "Garnishee 18-20"
        Me.TabPage6.AutoScroll = True
        Me.TabPage6.Controls.Add(Me.lblMailMerge201)
        Me.TabPage6.Controls.Add(Me.txtPrintDateMerge201)
        Me.TabPage6.Controls.Add(Me.PickDateMerge201)
        Me.TabPage6.Controls.Add(Me.lblMailMerge191)
        Me.TabPage6.Controls.Add(Me.txtPrintDateMerge191)
        Me.TabPage6.Controls.Add(Me.PickDateMerge191)
        Me.TabPage6.Controls.Add(Me.lblMailMerge181)
        Me.TabPage6.Controls.Add(Me.txtPrintDateMerge181)
        Me.TabPage6.Controls.Add(Me.PickDateMerge181)
        Me.TabPage6.Controls.Add(Me.txtMergeGarnName181)
        Me.TabPage6.Controls.Add(Me.txtMergeGarnName191)
        Me.TabPage6.Controls.Add(Me.cboMergeGarnName181)
        Me.TabPage6.Controls.Add(Me.txtMergeGarnName201)
        Me.TabPage6.Controls.Add(Me.cboMergeGarnName201)
        Me.TabPage6.Controls.Add(Me.cboMergeGarnName191)
        Me.TabPage6.Controls.Add(Me.txtMergeGarnID201)
        Me.TabPage6.Controls.Add(Me.txtMergeGarnID191)
        Me.TabPage6.Controls.Add(Me.txtMergeGarnID181)
        Me.TabPage6.Controls.Add(Me.Label595)
        Me.TabPage6.Controls.Add(Me.lblMailMerge201B)
        Me.TabPage6.Controls.Add(Me.lblMailMerge181B)
        Me.TabPage6.Controls.Add(Me.lblMailMerge191B)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Text = "Garnishee 21-25"
        Me.TabPage7.AutoScroll = True
        Me.TabPage7.Controls.Add(Me.lblMailMerge251)
        Me.TabPage7.Controls.Add(Me.txtPrintDateMerge251)
        Me.TabPage7.Controls.Add(Me.PickDateMerge251)
        Me.TabPage7.Controls.Add(Me.lblMailMerge241)
        Me.TabPage7.Controls.Add(Me.txtPrintDateMerge241)
        Me.TabPage7.Controls.Add(Me.PickDateMerge241)
        Me.TabPage7.Controls.Add(Me.lblMailMerge231)
        Me.TabPage7.Controls.Add(Me.txtPrintDateMerge231)
        Me.TabPage7.Controls.Add(Me.PickDateMerge231)
        Me.TabPage7.Controls.Add(Me.lblMailMerge221)
        Me.TabPage7.Controls.Add(Me.txtPrintDateMerge221)
        Me.TabPage7.Controls.Add(Me.PickDateMerge221)
        Me.TabPage7.Controls.Add(Me.lblMailMerge211)
        Me.TabPage7.Controls.Add(Me.txtPrintDateMerge211)
        Me.TabPage7.Controls.Add(Me.PickDateMerge211)
        Me.TabPage7.Controls.Add(Me.cboMergeGarnName251)
        Me.TabPage7.Controls.Add(Me.cboMergeGarnName241)
        Me.TabPage7.Controls.Add(Me.cboMergeGarnName231)
        Me.TabPage7.Controls.Add(Me.cboMergeGarnName221)
        Me.TabPage7.Controls.Add(Me.cboMergeGarnName211)
        Me.TabPage7.Controls.Add(Me.txtMergeGarnID251)
        Me.TabPage7.Controls.Add(Me.txtMergeGarnID241)
        Me.TabPage7.Controls.Add(Me.txtMergeGarnID231)
        Me.TabPage7.Controls.Add(Me.txtMergeGarnID221)
        Me.TabPage7.Controls.Add(Me.txtMergeGarnID211)
        Me.TabPage7.Controls.Add(Me.txtMergeGarnName211)
        Me.TabPage7.Controls.Add(Me.txtMergeGarnName221)
        Me.TabPage7.Controls.Add(Me.txtMergeGarnName231)
        Me.TabPage7.Controls.Add(Me.txtMergeGarnName241)
        Me.TabPage7.Controls.Add(Me.txtMergeGarnName251)
        Me.TabPage7.Controls.Add(Me.lblMailMerge211B)
        Me.TabPage7.Controls.Add(Me.lblMailMerge221B)
        Me.TabPage7.Controls.Add(Me.lblMailMerge231B)
        Me.TabPage7.Controls.Add(Me.lblMailMerge241B)
        Me.TabPage7.Controls.Add(Me.lblMailMerge251B)
        Me.txtMergeGarnName181.Location = New System.Drawing.Point(628, 29)
        Me.txtMergeGarnName181.Name = "txtMergeGarnName181"
        Me.txtMergeGarnName181.Size = New System.Drawing.Size(150, 20)
        Me.txtMergeGarnName191.Location = New System.Drawing.Point(4, 54)
        Me.txtMergeGarnName191.Name = "txtMergeGarnName191"
        Me.txtMergeGarnName191.Size = New System.Drawing.Size(150, 20)
        Me.cboMergeGarnName181.Location = New System.Drawing.Point(160, 54)
        Me.cboMergeGarnName181.Name = "cboMergeGarnName181"
        Me.cboMergeGarnName181.Size = New System.Drawing.Size(150, 21)
        Me.txtMergeGarnName201.Location = New System.Drawing.Point(316, 54)
        Me.txtMergeGarnName201.Name = "txtMergeGarnName201"
        Me.txtMergeGarnName201.Size = New System.Drawing.Size(150, 20)
        Me.cboMergeGarnName201.Location = New System.Drawing.Point(472, 54)
        Me.cboMergeGarnName201.Name = "cboMergeGarnName201"
        Me.cboMergeGarnName201.Size = New System.Drawing.Size(150, 21)
        Me.cboMergeGarnName191.Location = New System.Drawing.Point(628, 54)
        Me.cboMergeGarnName191.Name = "cboMergeGarnName191"
        Me.cboMergeGarnName191.Size = New System.Drawing.Size(150, 21)
        Me.txtMergeGarnID201.Location = New System.Drawing.Point(4, 80)
        Me.txtMergeGarnID201.Name = "txtMergeGarnID201"
        Me.txtMergeGarnID201.Size = New System.Drawing.Size(150, 20)
        Me.txtMergeGarnID191.Location = New System.Drawing.Point(160, 80)
        Me.txtMergeGarnID191.Name = "txtMergeGarnID191"
        Me.txtMergeGarnID191.Size = New System.Drawing.Size(150, 20)
        Me.txtMergeGarnID181.Location = New System.Drawing.Point(316, 80)
        Me.txtMergeGarnID181.Name = "txtMergeGarnID181"
        Me.txtMergeGarnID181.Size = New System.Drawing.Size(150, 20)
        Me.Label595.Location = New System.Drawing.Point(472, 80)
        Me.Label595.Name = "Label595"
        Me.Label595.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge211B.Location = New System.Drawing.Point(4, 155)
        Me.lblMailMerge211B.Name = "lblMailMerge211B"
        Me.lblMailMerge211B.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge211B.Text = ""
        Me.lblMailMerge221B.Location = New System.Drawing.Point(160, 155)
        Me.lblMailMerge221B.Name = "lblMailMerge221B"
        Me.lblMailMerge221B.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge221B.Text = ""
        Me.lblMailMerge231B.Location = New System.Drawing.Point(316, 155)
        Me.lblMailMerge231B.Name = "lblMailMerge231B"
        Me.lblMailMerge231B.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge231B.Text = ""
        Me.lblMailMerge241B.Location = New System.Drawing.Point(472, 155)
        Me.lblMailMerge241B.Name = "lblMailMerge241B"
        Me.lblMailMerge241B.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge241B.Text = ""
        Me.lblMailMerge251B.Location = New System.Drawing.Point(628, 155)
        Me.lblMailMerge251B.Name = "lblMailMerge251B"
        Me.lblMailMerge251B.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge251B.Text = ""
        Me.lblMailMerge201B.Location = New System.Drawing.Point(628, 80)
        Me.lblMailMerge201B.Name = "lblMailMerge201B"
        Me.lblMailMerge201B.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge201B.Text = ""
        Me.lblMailMerge181B.Location = New System.Drawing.Point(4, 105)
        Me.lblMailMerge181B.Name = "lblMailMerge181B"
        Me.lblMailMerge181B.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge181B.Text = ""
        Me.lblMailMerge191B.Location = New System.Drawing.Point(160, 105)
        Me.lblMailMerge191B.Name = "lblMailMerge191B"
        Me.lblMailMerge191B.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge191B.Text = ""
        Me.lblMailMerge202B.Location = New System.Drawing.Point(4, 105)
        Me.lblMailMerge202B.Name = "lblMailMerge202B"
        Me.lblMailMerge202B.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge202B.Text = "Mail Merge 202B"
        Me.lblMailMerge192B.Location = New System.Drawing.Point(160, 105)
        Me.lblMailMerge192B.Name = "lblMailMerge192B"
        Me.lblMailMerge192B.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge192B.Text = "Mail Merge 192B"
        Me.lblMailMerge212B.Location = New System.Drawing.Point(4, 155)
        Me.lblMailMerge212B.Name = "lblMailMerge212B"
        Me.lblMailMerge212B.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge212B.Text = "Mail Merge 212B"
        Me.lblMailMerge182B.Location = New System.Drawing.Point(316, 105)
        Me.lblMailMerge182B.Name = "lblMailMerge182B"
        Me.lblMailMerge182B.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge182B.Text = "Mail Merge 182B"
        Me.lblMailMerge222B.Location = New System.Drawing.Point(160, 155)
        Me.lblMailMerge222B.Name = "lblMailMerge222B"
        Me.lblMailMerge222B.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge222B.Text = "Mail Merge 222B"
        Me.lblMailMerge232B.Location = New System.Drawing.Point(316, 155)
        Me.lblMailMerge232B.Name = "lblMailMerge232B"
        Me.lblMailMerge232B.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge232B.Text = "Mail Merge 232B"
        Me.lblMailMerge242B.Location = New System.Drawing.Point(472, 155)
        Me.lblMailMerge242B.Name = "lblMailMerge242B"
        Me.lblMailMerge242B.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge242B.Text = "Mail Merge 242B"
        Me.lblMailMerge252B.Location = New System.Drawing.Point(628, 155)
        Me.lblMailMerge252B.Name = "lblMailMerge252B"
        Me.lblMailMerge252B.Size = New System.Drawing.Size(150, 20)
        Me.lblMailMerge252B.Text = "Mail Merge 252B"
        Me.Panel15.Location = New System.Drawing.Point(120, 120)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(642, 163)
        Me.Panel15.Visible = False
        Me.Panel15.AutoScroll = True
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel15.BackColor = System.Drawing.SystemColors.Info
        Me.Panel15.Controls.Add(Me.rdoHST)
        Me.Panel15.Controls.Add(Me.rdoPST)
        Me.Panel15.Controls.Add(Me.rdoMST)
        Me.Panel15.Controls.Add(Me.rdoCST)
        Me.Panel15.Controls.Add(Me.rdoEST)
        Me.Panel15.Controls.Add(Me.rdoUniversal)
        Me.Panel15.Controls.Add(Me.LinkLabel3)
        Me.Panel15.Controls.Add(Me.Label611)
        Me.Panel15.Controls.Add(Me.lstHistory)
        Me.Panel15.Controls.Add(Me.Panelhistory)
        Me.cmdReset.Location = New System.Drawing.Point(472, 260)
        Me.cmdReset.Name = "cmdReset"
        Me.cmdReset.Size = New System.Drawing.Size(150, 23)
        Me.cmdReset.Text = "Reset"
        Me.rdoHST.Location = New System.Drawing.Point(172, 4)
        Me.rdoHST.Name = "rdoHST"
        Me.rdoHST.Size = New System.Drawing.Size(150, 20)
        Me.rdoHST.Text = "HST"
        Me.rdoPST.Location = New System.Drawing.Point(328, 4)
        Me.rdoPST.Name = "rdoPST"
        Me.rdoPST.Size = New System.Drawing.Size(150, 20)
        Me.rdoPST.Text = "PST"
        Me.rdoMST.Location = New System.Drawing.Point(484, 4)
        Me.rdoMST.Name = "rdoMST"
        Me.rdoMST.Size = New System.Drawing.Size(150, 20)
        Me.rdoMST.Text = "MST"
        Me.rdoCST.Location = New System.Drawing.Point(4, 39)
        Me.rdoCST.Name = "rdoCST"
        Me.rdoCST.Size = New System.Drawing.Size(150, 20)
        Me.rdoCST.Text = "CST"
        Me.rdoEST.Location = New System.Drawing.Point(160, 39)
        Me.rdoEST.Name = "rdoEST"
        Me.rdoEST.Size = New System.Drawing.Size(150, 20)
        Me.rdoEST.Text = "EST"
        Me.rdoUniversal.Location = New System.Drawing.Point(316, 39)
        Me.rdoUniversal.Name = "rdoUniversal"
        Me.rdoUniversal.Size = New System.Drawing.Size(150, 20)
        Me.rdoUniversal.Text = "Universal"
        Me.LinkLabel3.Location = New System.Drawing.Point(472, 39)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(150, 20)
        Me.LinkLabel3.Text = "Close"
        Me.Label611.Location = New System.Drawing.Point(4, 64)
        Me.Label611.Name = "Label611"
        Me.Label611.Size = New System.Drawing.Size(150, 20)
        Me.Label611.Text = "History"
        Me.lstHistory.Location = New System.Drawing.Point(160, 64)
        Me.lstHistory.Name = "lstHistory"
        Me.lstHistory.Size = New System.Drawing.Size(310, 95)
        Me.cmdViewUsers.Location = New System.Drawing.Point(628, 260)
        Me.cmdViewUsers.Name = "cmdViewUsers"
        Me.cmdViewUsers.Size = New System.Drawing.Size(150, 23)
        Me.cmdViewUsers.Text = "View Users"
        Me.cboExpenseMemo18.Location = New System.Drawing.Point(160, 870)
        Me.cboExpenseMemo18.Name = "cboExpenseMemo18"
        Me.cboExpenseMemo18.Size = New System.Drawing.Size(150, 21)
        Me.cboExpenseMemo01.Location = New System.Drawing.Point(316, 870)
        Me.cboExpenseMemo01.Name = "cboExpenseMemo01"
        Me.cboExpenseMemo01.Size = New System.Drawing.Size(150, 21)
        Me.cboExpenseMemo02.Location = New System.Drawing.Point(472, 870)
        Me.cboExpenseMemo02.Name = "cboExpenseMemo02"
        Me.cboExpenseMemo02.Size = New System.Drawing.Size(150, 21)
        Me.cboExpenseMemo03.Location = New System.Drawing.Point(628, 870)
        Me.cboExpenseMemo03.Name = "cboExpenseMemo03"
        Me.cboExpenseMemo03.Size = New System.Drawing.Size(150, 21)
        Me.cboExpenseMemo04.Location = New System.Drawing.Point(784, 870)
        Me.cboExpenseMemo04.Name = "cboExpenseMemo04"
        Me.cboExpenseMemo04.Size = New System.Drawing.Size(150, 21)
        Me.cboExpenseMemo05.Location = New System.Drawing.Point(4, 896)
        Me.cboExpenseMemo05.Name = "cboExpenseMemo05"
        Me.cboExpenseMemo05.Size = New System.Drawing.Size(150, 21)
        Me.cboExpenseMemo06.Location = New System.Drawing.Point(160, 896)
        Me.cboExpenseMemo06.Name = "cboExpenseMemo06"
        Me.cboExpenseMemo06.Size = New System.Drawing.Size(150, 21)
        Me.cboExpenseMemo07.Location = New System.Drawing.Point(316, 896)
        Me.cboExpenseMemo07.Name = "cboExpenseMemo07"
        Me.cboExpenseMemo07.Size = New System.Drawing.Size(150, 21)
        Me.cboExpenseMemo08.Location = New System.Drawing.Point(472, 896)
        Me.cboExpenseMemo08.Name = "cboExpenseMemo08"
        Me.cboExpenseMemo08.Size = New System.Drawing.Size(150, 21)
        Me.cboExpenseMemo17.Location = New System.Drawing.Point(628, 896)
        Me.cboExpenseMemo17.Name = "cboExpenseMemo17"
        Me.cboExpenseMemo17.Size = New System.Drawing.Size(150, 21)
        Me.cboExpenseMemo16.Location = New System.Drawing.Point(784, 896)
        Me.cboExpenseMemo16.Name = "cboExpenseMemo16"
        Me.cboExpenseMemo16.Size = New System.Drawing.Size(150, 21)
        Me.cboExpenseMemo15.Location = New System.Drawing.Point(4, 922)
        Me.cboExpenseMemo15.Name = "cboExpenseMemo15"
        Me.cboExpenseMemo15.Size = New System.Drawing.Size(150, 21)
        Me.cboExpenseMemo14.Location = New System.Drawing.Point(160, 922)
        Me.cboExpenseMemo14.Name = "cboExpenseMemo14"
        Me.cboExpenseMemo14.Size = New System.Drawing.Size(150, 21)
        Me.cboExpenseMemo13.Location = New System.Drawing.Point(316, 922)
        Me.cboExpenseMemo13.Name = "cboExpenseMemo13"
        Me.cboExpenseMemo13.Size = New System.Drawing.Size(150, 21)
        Me.cboExpenseMemo12.Location = New System.Drawing.Point(472, 922)
        Me.cboExpenseMemo12.Name = "cboExpenseMemo12"
        Me.cboExpenseMemo12.Size = New System.Drawing.Size(150, 21)
        Me.cboExpenseMemo11.Location = New System.Drawing.Point(628, 922)
        Me.cboExpenseMemo11.Name = "cboExpenseMemo11"
        Me.cboExpenseMemo11.Size = New System.Drawing.Size(150, 21)
        Me.cboExpenseMemo10.Location = New System.Drawing.Point(784, 922)
        Me.cboExpenseMemo10.Name = "cboExpenseMemo10"
        Me.cboExpenseMemo10.Size = New System.Drawing.Size(150, 21)
        Me.cboExpenseMemo09.Location = New System.Drawing.Point(4, 948)
        Me.cboExpenseMemo09.Name = "cboExpenseMemo09"
        Me.cboExpenseMemo09.Size = New System.Drawing.Size(150, 21)
        Me.cboNonExpenseMemo01.Location = New System.Drawing.Point(472, 404)
        Me.cboNonExpenseMemo01.Name = "cboNonExpenseMemo01"
        Me.cboNonExpenseMemo01.Size = New System.Drawing.Size(150, 21)
        Me.cboNonExpenseMemo02.Location = New System.Drawing.Point(4, 430)
        Me.cboNonExpenseMemo02.Name = "cboNonExpenseMemo02"
        Me.cboNonExpenseMemo02.Size = New System.Drawing.Size(150, 21)
        Me.cboNonExpenseMemo03.Location = New System.Drawing.Point(160, 430)
        Me.cboNonExpenseMemo03.Name = "cboNonExpenseMemo03"
        Me.cboNonExpenseMemo03.Size = New System.Drawing.Size(150, 21)
        Me.cboNonExpenseMemo04.Location = New System.Drawing.Point(316, 430)
        Me.cboNonExpenseMemo04.Name = "cboNonExpenseMemo04"
        Me.cboNonExpenseMemo04.Size = New System.Drawing.Size(150, 21)
        Me.cboNonExpenseMemo05.Location = New System.Drawing.Point(472, 430)
        Me.cboNonExpenseMemo05.Name = "cboNonExpenseMemo05"
        Me.cboNonExpenseMemo05.Size = New System.Drawing.Size(150, 21)
        Me.cboNonExpenseMemo06.Location = New System.Drawing.Point(4, 456)
        Me.cboNonExpenseMemo06.Name = "cboNonExpenseMemo06"
        Me.cboNonExpenseMemo06.Size = New System.Drawing.Size(150, 21)
        Me.cboNonExpenseMemo07.Location = New System.Drawing.Point(160, 456)
        Me.cboNonExpenseMemo07.Name = "cboNonExpenseMemo07"
        Me.cboNonExpenseMemo07.Size = New System.Drawing.Size(150, 21)
        Me.cboNonExpenseMemo08.Location = New System.Drawing.Point(316, 456)
        Me.cboNonExpenseMemo08.Name = "cboNonExpenseMemo08"
        Me.cboNonExpenseMemo08.Size = New System.Drawing.Size(150, 21)
        Me.cboNonExpenseMemo09.Location = New System.Drawing.Point(472, 456)
        Me.cboNonExpenseMemo09.Name = "cboNonExpenseMemo09"
        Me.cboNonExpenseMemo09.Size = New System.Drawing.Size(150, 21)
        Me.cboNonExpenseMemo10.Location = New System.Drawing.Point(4, 482)
        Me.cboNonExpenseMemo10.Name = "cboNonExpenseMemo10"
        Me.cboNonExpenseMemo10.Size = New System.Drawing.Size(150, 21)
        Me.cboNonExpenseMemo11.Location = New System.Drawing.Point(160, 482)
        Me.cboNonExpenseMemo11.Name = "cboNonExpenseMemo11"
        Me.cboNonExpenseMemo11.Size = New System.Drawing.Size(150, 21)
        Me.cboNonExpenseMemo12.Location = New System.Drawing.Point(316, 482)
        Me.cboNonExpenseMemo12.Name = "cboNonExpenseMemo12"
        Me.cboNonExpenseMemo12.Size = New System.Drawing.Size(150, 21)
        Me.cboNonExpenseMemo13.Location = New System.Drawing.Point(472, 482)
        Me.cboNonExpenseMemo13.Name = "cboNonExpenseMemo13"
        Me.cboNonExpenseMemo13.Size = New System.Drawing.Size(150, 21)
        Me.cboNonExpenseMemo14.Location = New System.Drawing.Point(4, 508)
        Me.cboNonExpenseMemo14.Name = "cboNonExpenseMemo14"
        Me.cboNonExpenseMemo14.Size = New System.Drawing.Size(150, 21)
        Me.Label97.Location = New System.Drawing.Point(4, 1142)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(150, 20)
        Me.lblPrincipalPaid2Date.Location = New System.Drawing.Point(160, 1142)
        Me.lblPrincipalPaid2Date.Name = "lblPrincipalPaid2Date"
        Me.lblPrincipalPaid2Date.Size = New System.Drawing.Size(164, 20)
        Me.lblPrincipalPaid2Date.Text = ""
        Me.cmdShowAllAccounts.Location = New System.Drawing.Point(628, 895)
        Me.cmdShowAllAccounts.Name = "cmdShowAllAccounts"
        Me.cmdShowAllAccounts.Size = New System.Drawing.Size(150, 23)
        Me.cmdShowAllAccounts.Text = "Show All Accounts"
        Me.Panel17.Location = New System.Drawing.Point(120, 120)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(634, 103)
        Me.Panel17.Visible = False
        Me.Panel17.AutoScroll = True
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel17.BackColor = System.Drawing.SystemColors.Info
        Me.Panel17.Controls.Add(Me.lnkCloseCreditorAccounts)
        Me.Panel17.Controls.Add(Me.lblCreditorAccounts)
        Me.Panel17.Controls.Add(Me.lstCreditorMainList)
        Me.lnkCloseCreditorAccounts.Location = New System.Drawing.Point(4, 4)
        Me.lnkCloseCreditorAccounts.Name = "lnkCloseCreditorAccounts"
        Me.lnkCloseCreditorAccounts.Size = New System.Drawing.Size(150, 20)
        Me.lnkCloseCreditorAccounts.Text = "Close"
        Me.lblCreditorAccounts.Location = New System.Drawing.Point(160, 4)
        Me.lblCreditorAccounts.Name = "lblCreditorAccounts"
        Me.lblCreditorAccounts.Size = New System.Drawing.Size(150, 20)
        Me.lblCreditorAccounts.Text = "Creditor Accounts"
        Me.lstCreditorMainList.Location = New System.Drawing.Point(316, 4)
        Me.lstCreditorMainList.Name = "lstCreditorMainList"
        Me.lstCreditorMainList.Size = New System.Drawing.Size(310, 95)
        Me.TabAttachedDocsMotions.Name = "TabAttachedDocsMotions"
        Me.TabAttachedDocsMotions.Text = "Attached Docs Motions"
        Me.TabAttachedDocsMotions.AutoScroll = True
        Me.TabAttachedDocsMotions.Controls.Add(Me.TabControl3)
        Me.TabControl3.Location = New System.Drawing.Point(4, 4)
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.Size = New System.Drawing.Size(958, 400)
        Me.TabControl3.Text = "Control 3"
        Me.TabControl3.Controls.Add(Me.TabAttachedDocs)
        Me.TabControl3.Controls.Add(Me.TabMotion1)
        Me.TabAttachedDocs.Name = "TabAttachedDocs"
        Me.TabAttachedDocs.Text = "Attached Docs"
        Me.TabAttachedDocs.AutoScroll = True
        Me.TabAttachedDocs.Controls.Add(Me.Panel4)
        Me.TabAttachedDocs.Controls.Add(Me.txtAttachedIDNumber1)
        Me.TabAttachedDocs.Controls.Add(Me.Label569)
        Me.TabAttachedDocs.Controls.Add(Me.txtLetterName1)
        Me.TabAttachedDocs.Controls.Add(Me.Label570)
        Me.TabAttachedDocs.Controls.Add(Me.CmdNamePath1)
        Me.TabAttachedDocs.Controls.Add(Me.cmdDelete1)
        Me.TabAttachedDocs.Controls.Add(Me.cmdNew1)
        Me.TabAttachedDocs.Controls.Add(Me.lstDocList1)
        Me.TabAttachedDocs.Controls.Add(Me.cmdLetterSave1)
        Me.TabAttachedDocs.Controls.Add(Me.Label573)
        Me.TabAttachedDocs.Controls.Add(Me.lblOnlineDocName1)
        Me.TabAttachedDocs.Controls.Add(Me.lblLetterPath1)
        Me.TabAttachedDocs.Controls.Add(Me.Label409)
        Me.TabAttachedDocs.Controls.Add(Me.PanelDocList1)
        Me.TabAttachedDocs.Controls.Add(Me.ChkJDDoc)
        Me.TabAttachedDocs.Controls.Add(Me.ChkOJCDoc)
        Me.TabMotion1.Name = "TabMotion1"
        Me.TabMotion1.Text = "Motion 1"
        Me.TabMotion1.AutoScroll = True
        Me.TabMotion1.Controls.Add(Me.Panel19)
        Me.cmdPaths.Location = New System.Drawing.Point(784, 260)
        Me.cmdPaths.Name = "cmdPaths"
        Me.cmdPaths.Size = New System.Drawing.Size(150, 23)
        Me.cmdPaths.Text = "Paths"
        Me.Label409.Location = New System.Drawing.Point(628, 139)
        Me.Label409.Name = "Label409"
        Me.Label409.Size = New System.Drawing.Size(150, 20)
        Me.Panel18.Location = New System.Drawing.Point(120, 120)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(630, 106)
        Me.Panel18.Visible = False
        Me.Panel18.AutoScroll = True
        Me.Panel18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel18.BackColor = System.Drawing.SystemColors.Info
        Me.Panel18.Controls.Add(Me.LinkLabel1)
        Me.Panel18.Controls.Add(Me.cmdAttDocsPath)
        Me.Panel18.Controls.Add(Me.cmdMergeDocsPath)
        Me.Panel18.Controls.Add(Me.cmdNonSchDocsPath)
        Me.Panel18.Controls.Add(Me.lblNonSchDocsPath)
        Me.Panel18.Controls.Add(Me.lblMergeDocsPath)
        Me.Panel18.Controls.Add(Me.lblAttDocsPath)
        Me.Panel18.Controls.Add(Me.LinkLabel2)
        Me.Panel18.Controls.Add(Me.Label692)
        Me.Panel18.Controls.Add(Me.Label681)
        Me.Panel18.Controls.Add(Me.Label680)
        Me.Panel18.Controls.Add(Me.Label679)
        Me.Panel18.Controls.Add(Me.Label677)
        Me.LinkLabel1.Location = New System.Drawing.Point(4, 4)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(150, 20)
        Me.LinkLabel1.Text = "Close"
        Me.cmdAttDocsPath.Location = New System.Drawing.Point(160, 4)
        Me.cmdAttDocsPath.Name = "cmdAttDocsPath"
        Me.cmdAttDocsPath.Size = New System.Drawing.Size(150, 23)
        Me.cmdAttDocsPath.Text = "Att Docs Path"
        Me.cmdMergeDocsPath.Location = New System.Drawing.Point(316, 4)
        Me.cmdMergeDocsPath.Name = "cmdMergeDocsPath"
        Me.cmdMergeDocsPath.Size = New System.Drawing.Size(150, 23)
        Me.cmdMergeDocsPath.Text = "Merge Docs Path"
        Me.cmdNonSchDocsPath.Location = New System.Drawing.Point(472, 4)
        Me.cmdNonSchDocsPath.Name = "cmdNonSchDocsPath"
        Me.cmdNonSchDocsPath.Size = New System.Drawing.Size(150, 23)
        Me.cmdNonSchDocsPath.Text = "Non Sch Docs Path"
        Me.lblNonSchDocsPath.Location = New System.Drawing.Point(4, 32)
        Me.lblNonSchDocsPath.Name = "lblNonSchDocsPath"
        Me.lblNonSchDocsPath.Size = New System.Drawing.Size(150, 20)
        Me.lblNonSchDocsPath.Text = "Non Sch Docs Path"
        Me.lblMergeDocsPath.Location = New System.Drawing.Point(160, 32)
        Me.lblMergeDocsPath.Name = "lblMergeDocsPath"
        Me.lblMergeDocsPath.Size = New System.Drawing.Size(150, 20)
        Me.lblMergeDocsPath.Text = "Merge Docs Path"
        Me.lblAttDocsPath.Location = New System.Drawing.Point(316, 32)
        Me.lblAttDocsPath.Name = "lblAttDocsPath"
        Me.lblAttDocsPath.Size = New System.Drawing.Size(150, 20)
        Me.lblAttDocsPath.Text = "Att Docs Path"
        Me.LinkLabel2.Location = New System.Drawing.Point(472, 32)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(150, 20)
        Me.LinkLabel2.Text = "Close"
        Me.Label692.Location = New System.Drawing.Point(4, 57)
        Me.Label692.Name = "Label692"
        Me.Label692.Size = New System.Drawing.Size(150, 20)
        Me.Label681.Location = New System.Drawing.Point(160, 57)
        Me.Label681.Name = "Label681"
        Me.Label681.Size = New System.Drawing.Size(150, 20)
        Me.Label680.Location = New System.Drawing.Point(316, 57)
        Me.Label680.Name = "Label680"
        Me.Label680.Size = New System.Drawing.Size(150, 20)
        Me.Label679.Location = New System.Drawing.Point(472, 57)
        Me.Label679.Name = "Label679"
        Me.Label679.Size = New System.Drawing.Size(150, 20)
        Me.Label677.Location = New System.Drawing.Point(4, 82)
        Me.Label677.Name = "Label677"
        Me.Label677.Size = New System.Drawing.Size(150, 20)
        Me.Label693.Location = New System.Drawing.Point(330, 1142)
        Me.Label693.Name = "Label693"
        Me.Label693.Size = New System.Drawing.Size(150, 20)
        Me.txtD_Name4Court1.Location = New System.Drawing.Point(784, 1038)
        Me.txtD_Name4Court1.Name = "txtD_Name4Court1"
        Me.txtD_Name4Court1.Size = New System.Drawing.Size(150, 20)
        Me.Label694.Location = New System.Drawing.Point(486, 1142)
        Me.Label694.Name = "Label694"
        Me.Label694.Size = New System.Drawing.Size(150, 20)
        Me.txtD_Name4Court2.Location = New System.Drawing.Point(160, 1091)
        Me.txtD_Name4Court2.Name = "txtD_Name4Court2"
        Me.txtD_Name4Court2.Size = New System.Drawing.Size(150, 20)
        Me.chkAddFees.Location = New System.Drawing.Point(642, 1142)
        Me.chkAddFees.Name = "chkAddFees"
        Me.chkAddFees.Size = New System.Drawing.Size(150, 20)
        Me.chkAddFees.Text = "Add Fees"
        Me.txtServeDate.Location = New System.Drawing.Point(798, 1142)
        Me.txtServeDate.Name = "txtServeDate"
        Me.txtServeDate.Size = New System.Drawing.Size(150, 20)
        Me.Label695.Location = New System.Drawing.Point(4, 1167)
        Me.Label695.Name = "Label695"
        Me.Label695.Size = New System.Drawing.Size(150, 20)
        Me.Label695.Text = "Pick Serve Date"
        Me.PickServeDate.Location = New System.Drawing.Point(160, 1167)
        Me.PickServeDate.Name = "PickServeDate"
        Me.PickServeDate.Size = New System.Drawing.Size(150, 20)
        Me.lstCreditorsPaid.Location = New System.Drawing.Point(472, 172)
        Me.lstCreditorsPaid.Name = "lstCreditorsPaid"
        Me.lstCreditorsPaid.Size = New System.Drawing.Size(310, 95)
        Me.cboCPPay.Location = New System.Drawing.Point(4, 272)
        Me.cboCPPay.Name = "cboCPPay"
        Me.cboCPPay.Size = New System.Drawing.Size(150, 21)
        Me.lstOtherCreditors.Location = New System.Drawing.Point(160, 272)
        Me.lstOtherCreditors.Name = "lstOtherCreditors"
        Me.lstOtherCreditors.Size = New System.Drawing.Size(310, 95)
        Me.cmdRemoveOtherCreditors.Location = New System.Drawing.Point(476, 272)
        Me.cmdRemoveOtherCreditors.Name = "cmdRemoveOtherCreditors"
        Me.cmdRemoveOtherCreditors.Size = New System.Drawing.Size(178, 23)
        Me.cmdRemoveOtherCreditors.Text = "Remove Other Creditors"
        Me.cmdSaveOtherCreditors.Location = New System.Drawing.Point(660, 272)
        Me.cmdSaveOtherCreditors.Name = "cmdSaveOtherCreditors"
        Me.cmdSaveOtherCreditors.Size = New System.Drawing.Size(164, 23)
        Me.cmdSaveOtherCreditors.Text = "Save Other Creditors"
        Me.cmdRemoveCreditorsPaid.Location = New System.Drawing.Point(4, 372)
        Me.cmdRemoveCreditorsPaid.Name = "cmdRemoveCreditorsPaid"
        Me.cmdRemoveCreditorsPaid.Size = New System.Drawing.Size(171, 23)
        Me.cmdRemoveCreditorsPaid.Text = "Remove Creditors Paid"
        Me.cmdSaveCreditorsPaid.Location = New System.Drawing.Point(181, 372)
        Me.cmdSaveCreditorsPaid.Name = "cmdSaveCreditorsPaid"
        Me.cmdSaveCreditorsPaid.Size = New System.Drawing.Size(157, 23)
        Me.cmdSaveCreditorsPaid.Text = "Save Creditors Paid"
        Me.cmdSaveCreditorsPaid.Enabled = False
        Me.txtOJCPayment.Location = New System.Drawing.Point(344, 372)
        Me.txtOJCPayment.Name = "txtOJCPayment"
        Me.txtOJCPayment.Size = New System.Drawing.Size(150, 20)
        Me.txtPaymentMemo.Location = New System.Drawing.Point(500, 372)
        Me.txtPaymentMemo.Name = "txtPaymentMemo"
        Me.txtPaymentMemo.Size = New System.Drawing.Size(150, 20)
        Me.txtOJCDate.Location = New System.Drawing.Point(656, 372)
        Me.txtOJCDate.Name = "txtOJCDate"
        Me.txtOJCDate.Size = New System.Drawing.Size(150, 20)
        Me.txtOJCDate.Enabled = False
        Me.cmdEditOtherCreditors.Location = New System.Drawing.Point(4, 400)
        Me.cmdEditOtherCreditors.Name = "cmdEditOtherCreditors"
        Me.cmdEditOtherCreditors.Size = New System.Drawing.Size(164, 23)
        Me.cmdEditOtherCreditors.Text = "Edit Other Creditors"
        Me.cmdClearOtherCreditors.Location = New System.Drawing.Point(174, 400)
        Me.cmdClearOtherCreditors.Name = "cmdClearOtherCreditors"
        Me.cmdClearOtherCreditors.Size = New System.Drawing.Size(171, 23)
        Me.cmdClearOtherCreditors.Text = "Clear Other Creditors"
        Me.lblCreditor2Name.Location = New System.Drawing.Point(351, 400)
        Me.lblCreditor2Name.Name = "lblCreditor2Name"
        Me.lblCreditor2Name.Size = New System.Drawing.Size(150, 20)
        Me.lblCreditor2Name.Text = ""
        Me.txtCostsPerC2.Location = New System.Drawing.Point(507, 400)
        Me.txtCostsPerC2.Name = "txtCostsPerC2"
        Me.txtCostsPerC2.Size = New System.Drawing.Size(150, 20)
        Me.txtOJCFeesPerC2.Location = New System.Drawing.Point(663, 400)
        Me.txtOJCFeesPerC2.Name = "txtOJCFeesPerC2"
        Me.txtOJCFeesPerC2.Size = New System.Drawing.Size(150, 20)
        Me.txtPrincipalPerC2.Location = New System.Drawing.Point(4, 428)
        Me.txtPrincipalPerC2.Name = "txtPrincipalPerC2"
        Me.txtPrincipalPerC2.Size = New System.Drawing.Size(150, 20)
        Me.lstOwedCreditors.Location = New System.Drawing.Point(160, 428)
        Me.lstOwedCreditors.Name = "lstOwedCreditors"
        Me.lstOwedCreditors.Size = New System.Drawing.Size(310, 95)
        Me.cmdEditCreditorsPaid.Location = New System.Drawing.Point(476, 428)
        Me.cmdEditCreditorsPaid.Name = "cmdEditCreditorsPaid"
        Me.cmdEditCreditorsPaid.Size = New System.Drawing.Size(157, 23)
        Me.cmdEditCreditorsPaid.Text = "Edit Creditors Paid"
        Me.cmdClearCreditorsPaid.Location = New System.Drawing.Point(639, 428)
        Me.cmdClearCreditorsPaid.Name = "cmdClearCreditorsPaid"
        Me.cmdClearCreditorsPaid.Size = New System.Drawing.Size(164, 23)
        Me.cmdClearCreditorsPaid.Text = "Clear Creditors Paid"
        Me.Label89.Location = New System.Drawing.Point(4, 528)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(192, 20)
        Me.Label89.Text = "Creditors Paid Record ID"
        Me.txtCreditorsPaidRecordID.Location = New System.Drawing.Point(202, 528)
        Me.txtCreditorsPaidRecordID.Name = "txtCreditorsPaidRecordID"
        Me.txtCreditorsPaidRecordID.Size = New System.Drawing.Size(150, 20)
        Me.Label91.Location = New System.Drawing.Point(358, 528)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(150, 20)
        Me.Label90.Location = New System.Drawing.Point(514, 528)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(150, 20)
        Me.Label95.Location = New System.Drawing.Point(670, 528)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(150, 20)
        Me.Label92.Location = New System.Drawing.Point(4, 553)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(150, 20)
        Me.Label58.Location = New System.Drawing.Point(160, 553)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(150, 20)
        Me.Label58.Text = "Creditor 2ID"
        Me.txtCreditor2ID.Location = New System.Drawing.Point(316, 553)
        Me.txtCreditor2ID.Name = "txtCreditor2ID"
        Me.txtCreditor2ID.Size = New System.Drawing.Size(150, 20)
        Me.Label93.Location = New System.Drawing.Point(472, 553)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(150, 20)
        Me.Label162.Location = New System.Drawing.Point(628, 553)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(150, 20)
        Me.Label163.Location = New System.Drawing.Point(4, 578)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(150, 20)
        Me.Label164.Location = New System.Drawing.Point(160, 578)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(199, 20)
        Me.Label164.Text = "Other Creditors Record ID"
        Me.txtOtherCreditorsRecordID.Location = New System.Drawing.Point(365, 578)
        Me.txtOtherCreditorsRecordID.Name = "txtOtherCreditorsRecordID"
        Me.txtOtherCreditorsRecordID.Size = New System.Drawing.Size(150, 20)
        Me.Label161.Location = New System.Drawing.Point(521, 578)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(150, 20)
        Me.Label602.Location = New System.Drawing.Point(677, 578)
        Me.Label602.Name = "Label602"
        Me.Label602.Size = New System.Drawing.Size(150, 20)
        Me.Label584.Location = New System.Drawing.Point(4, 603)
        Me.Label584.Name = "Label584"
        Me.Label584.Size = New System.Drawing.Size(150, 20)
        Me.Label583.Location = New System.Drawing.Point(160, 603)
        Me.Label583.Name = "Label583"
        Me.Label583.Size = New System.Drawing.Size(150, 20)
        Me.Label582.Location = New System.Drawing.Point(316, 603)
        Me.Label582.Name = "Label582"
        Me.Label582.Size = New System.Drawing.Size(150, 20)
        Me.Label581.Location = New System.Drawing.Point(472, 603)
        Me.Label581.Name = "Label581"
        Me.Label581.Size = New System.Drawing.Size(150, 20)
        Me.Label580.Location = New System.Drawing.Point(628, 603)
        Me.Label580.Name = "Label580"
        Me.Label580.Size = New System.Drawing.Size(150, 20)
        Me.Label579.Location = New System.Drawing.Point(4, 628)
        Me.Label579.Name = "Label579"
        Me.Label579.Size = New System.Drawing.Size(150, 20)
        Me.Label423.Location = New System.Drawing.Point(160, 628)
        Me.Label423.Name = "Label423"
        Me.Label423.Size = New System.Drawing.Size(150, 20)
        Me.Label411.Location = New System.Drawing.Point(316, 628)
        Me.Label411.Name = "Label411"
        Me.Label411.Size = New System.Drawing.Size(150, 20)
        Me.Label410.Location = New System.Drawing.Point(472, 628)
        Me.Label410.Name = "Label410"
        Me.Label410.Size = New System.Drawing.Size(150, 20)
        Me.Label408.Location = New System.Drawing.Point(628, 628)
        Me.Label408.Name = "Label408"
        Me.Label408.Size = New System.Drawing.Size(150, 20)
        Me.Label407.Location = New System.Drawing.Point(4, 653)
        Me.Label407.Name = "Label407"
        Me.Label407.Size = New System.Drawing.Size(150, 20)
        Me.Label404.Location = New System.Drawing.Point(160, 653)
        Me.Label404.Name = "Label404"
        Me.Label404.Size = New System.Drawing.Size(150, 20)
        Me.Label397.Location = New System.Drawing.Point(316, 653)
        Me.Label397.Name = "Label397"
        Me.Label397.Size = New System.Drawing.Size(150, 20)
        Me.Label335.Location = New System.Drawing.Point(472, 653)
        Me.Label335.Name = "Label335"
        Me.Label335.Size = New System.Drawing.Size(150, 20)
        Me.Label334.Location = New System.Drawing.Point(628, 653)
        Me.Label334.Name = "Label334"
        Me.Label334.Size = New System.Drawing.Size(150, 20)
        Me.Label326.Location = New System.Drawing.Point(4, 678)
        Me.Label326.Name = "Label326"
        Me.Label326.Size = New System.Drawing.Size(150, 20)
        Me.Label325.Location = New System.Drawing.Point(160, 678)
        Me.Label325.Name = "Label325"
        Me.Label325.Size = New System.Drawing.Size(150, 20)
        Me.Label324.Location = New System.Drawing.Point(316, 678)
        Me.Label324.Name = "Label324"
        Me.Label324.Size = New System.Drawing.Size(150, 20)
        Me.Label322.Location = New System.Drawing.Point(472, 678)
        Me.Label322.Name = "Label322"
        Me.Label322.Size = New System.Drawing.Size(150, 20)
        Me.Label203.Location = New System.Drawing.Point(628, 678)
        Me.Label203.Name = "Label203"
        Me.Label203.Size = New System.Drawing.Size(150, 20)
        Me.Label192.Location = New System.Drawing.Point(4, 703)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(150, 20)
        Me.Label184.Location = New System.Drawing.Point(160, 703)
        Me.Label184.Name = "Label184"
        Me.Label184.Size = New System.Drawing.Size(150, 20)
        Me.Label182.Location = New System.Drawing.Point(316, 703)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(150, 20)
        Me.Label181.Location = New System.Drawing.Point(472, 703)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(150, 20)
        Me.Label179.Location = New System.Drawing.Point(628, 703)
        Me.Label179.Name = "Label179"
        Me.Label179.Size = New System.Drawing.Size(150, 20)
        Me.Label178.Location = New System.Drawing.Point(4, 728)
        Me.Label178.Name = "Label178"
        Me.Label178.Size = New System.Drawing.Size(150, 20)
        Me.Label176.Location = New System.Drawing.Point(160, 728)
        Me.Label176.Name = "Label176"
        Me.Label176.Size = New System.Drawing.Size(150, 20)
        Me.Label175.Location = New System.Drawing.Point(316, 728)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(150, 20)
        Me.Label173.Location = New System.Drawing.Point(472, 728)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(157, 20)
        Me.Label173.Text = "Date Time Picker 11"
        Me.DateTimePicker11.Location = New System.Drawing.Point(635, 728)
        Me.DateTimePicker11.Name = "DateTimePicker11"
        Me.DateTimePicker11.Size = New System.Drawing.Size(150, 20)
        Me.chkAnswerReceived.Location = New System.Drawing.Point(316, 1167)
        Me.chkAnswerReceived.Name = "chkAnswerReceived"
        Me.chkAnswerReceived.Size = New System.Drawing.Size(150, 20)
        Me.chkAnswerReceived.Text = "Answer Received"
        Me.Label625.Location = New System.Drawing.Point(472, 1167)
        Me.Label625.Name = "Label625"
        Me.Label625.Size = New System.Drawing.Size(150, 20)
        Me.Label174.Location = New System.Drawing.Point(628, 1167)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(150, 20)
        Me.chkChargeOJC12.Location = New System.Drawing.Point(160, 948)
        Me.chkChargeOJC12.Name = "chkChargeOJC12"
        Me.chkChargeOJC12.Size = New System.Drawing.Size(150, 20)
        Me.chkChargeOJC12.Text = "Charge OJC 12"
        Me.chkChargeOJC13.Location = New System.Drawing.Point(316, 948)
        Me.chkChargeOJC13.Name = "chkChargeOJC13"
        Me.chkChargeOJC13.Size = New System.Drawing.Size(150, 20)
        Me.chkChargeOJC13.Text = "Charge OJC 13"
        Me.chkChargeOJC14.Location = New System.Drawing.Point(472, 948)
        Me.chkChargeOJC14.Name = "chkChargeOJC14"
        Me.chkChargeOJC14.Size = New System.Drawing.Size(150, 20)
        Me.chkChargeOJC14.Text = "Charge OJC 14"
        Me.chkChargeOJC15.Location = New System.Drawing.Point(628, 948)
        Me.chkChargeOJC15.Name = "chkChargeOJC15"
        Me.chkChargeOJC15.Size = New System.Drawing.Size(150, 20)
        Me.chkChargeOJC15.Text = "Charge OJC 15"
        Me.chkChargeOJC11.Location = New System.Drawing.Point(784, 948)
        Me.chkChargeOJC11.Name = "chkChargeOJC11"
        Me.chkChargeOJC11.Size = New System.Drawing.Size(150, 20)
        Me.chkChargeOJC11.Text = "Charge OJC 11"
        Me.chkChargeOJC16.Location = New System.Drawing.Point(4, 974)
        Me.chkChargeOJC16.Name = "chkChargeOJC16"
        Me.chkChargeOJC16.Size = New System.Drawing.Size(150, 20)
        Me.chkChargeOJC16.Text = "Charge OJC 16"
        Me.chkChargeOJC17.Location = New System.Drawing.Point(160, 974)
        Me.chkChargeOJC17.Name = "chkChargeOJC17"
        Me.chkChargeOJC17.Size = New System.Drawing.Size(150, 20)
        Me.chkChargeOJC17.Text = "Charge OJC 17"
        Me.chkChargeOJC18.Location = New System.Drawing.Point(316, 974)
        Me.chkChargeOJC18.Name = "chkChargeOJC18"
        Me.chkChargeOJC18.Size = New System.Drawing.Size(150, 20)
        Me.chkChargeOJC18.Text = "Charge OJC 18"
        Me.chkChargeOJC20.Location = New System.Drawing.Point(472, 974)
        Me.chkChargeOJC20.Name = "chkChargeOJC20"
        Me.chkChargeOJC20.Size = New System.Drawing.Size(150, 20)
        Me.chkChargeOJC20.Text = "Charge OJC 20"
        Me.chkChargeOJC21.Location = New System.Drawing.Point(628, 974)
        Me.chkChargeOJC21.Name = "chkChargeOJC21"
        Me.chkChargeOJC21.Size = New System.Drawing.Size(150, 20)
        Me.chkChargeOJC21.Text = "Charge OJC 21"
        Me.chkChargeOJC22.Location = New System.Drawing.Point(784, 974)
        Me.chkChargeOJC22.Name = "chkChargeOJC22"
        Me.chkChargeOJC22.Size = New System.Drawing.Size(150, 20)
        Me.chkChargeOJC22.Text = "Charge OJC 22"
        Me.chkChargeOJC23.Location = New System.Drawing.Point(4, 999)
        Me.chkChargeOJC23.Name = "chkChargeOJC23"
        Me.chkChargeOJC23.Size = New System.Drawing.Size(150, 20)
        Me.chkChargeOJC23.Text = "Charge OJC 23"
        Me.chkChargeOJC24.Location = New System.Drawing.Point(160, 999)
        Me.chkChargeOJC24.Name = "chkChargeOJC24"
        Me.chkChargeOJC24.Size = New System.Drawing.Size(150, 20)
        Me.chkChargeOJC24.Text = "Charge OJC 24"
        Me.chkChargeOJC25.Location = New System.Drawing.Point(316, 999)
        Me.chkChargeOJC25.Name = "chkChargeOJC25"
        Me.chkChargeOJC25.Size = New System.Drawing.Size(150, 20)
        Me.chkChargeOJC25.Text = "Charge OJC 25"
        Me.chkChargeOJC26.Location = New System.Drawing.Point(472, 999)
        Me.chkChargeOJC26.Name = "chkChargeOJC26"
        Me.chkChargeOJC26.Size = New System.Drawing.Size(150, 20)
        Me.chkChargeOJC26.Text = "Charge OJC 26"
        Me.chkChargeOJC27.Location = New System.Drawing.Point(628, 999)
        Me.chkChargeOJC27.Name = "chkChargeOJC27"
        Me.chkChargeOJC27.Size = New System.Drawing.Size(150, 20)
        Me.chkChargeOJC27.Text = "Charge OJC 27"
        Me.chkChargeOJC28.Location = New System.Drawing.Point(784, 999)
        Me.chkChargeOJC28.Name = "chkChargeOJC28"
        Me.chkChargeOJC28.Size = New System.Drawing.Size(150, 20)
        Me.chkChargeOJC28.Text = "Charge OJC 28"
        Me.chkChargeOJC29.Location = New System.Drawing.Point(4, 1024)
        Me.chkChargeOJC29.Name = "chkChargeOJC29"
        Me.chkChargeOJC29.Size = New System.Drawing.Size(150, 20)
        Me.chkChargeOJC29.Text = "Charge OJC 29"
        Me.chkChargeOJC30.Location = New System.Drawing.Point(160, 1024)
        Me.chkChargeOJC30.Name = "chkChargeOJC30"
        Me.chkChargeOJC30.Size = New System.Drawing.Size(150, 20)
        Me.chkChargeOJC30.Text = "Charge OJC 30"
        Me.chkChargeOJC31.Location = New System.Drawing.Point(316, 1024)
        Me.chkChargeOJC31.Name = "chkChargeOJC31"
        Me.chkChargeOJC31.Size = New System.Drawing.Size(150, 20)
        Me.chkChargeOJC31.Text = "Charge OJC 31"
        Me.chkChargeOJC32.Location = New System.Drawing.Point(472, 1024)
        Me.chkChargeOJC32.Name = "chkChargeOJC32"
        Me.chkChargeOJC32.Size = New System.Drawing.Size(150, 20)
        Me.chkChargeOJC32.Text = "Charge OJC 32"
        Me.chkChargeOJC01.Location = New System.Drawing.Point(628, 1024)
        Me.chkChargeOJC01.Name = "chkChargeOJC01"
        Me.chkChargeOJC01.Size = New System.Drawing.Size(150, 20)
        Me.chkChargeOJC01.Text = "Charge OJC 01"
        Me.chkChargeOJC02.Location = New System.Drawing.Point(784, 1024)
        Me.chkChargeOJC02.Name = "chkChargeOJC02"
        Me.chkChargeOJC02.Size = New System.Drawing.Size(150, 20)
        Me.chkChargeOJC02.Text = "Charge OJC 02"
        Me.chkChargeOJC03.Location = New System.Drawing.Point(4, 1049)
        Me.chkChargeOJC03.Name = "chkChargeOJC03"
        Me.chkChargeOJC03.Size = New System.Drawing.Size(150, 20)
        Me.chkChargeOJC03.Text = "Charge OJC 03"
        Me.chkChargeOJC04.Location = New System.Drawing.Point(160, 1049)
        Me.chkChargeOJC04.Name = "chkChargeOJC04"
        Me.chkChargeOJC04.Size = New System.Drawing.Size(150, 20)
        Me.chkChargeOJC04.Text = "Charge OJC 04"
        Me.chkChargeOJC05.Location = New System.Drawing.Point(316, 1049)
        Me.chkChargeOJC05.Name = "chkChargeOJC05"
        Me.chkChargeOJC05.Size = New System.Drawing.Size(150, 20)
        Me.chkChargeOJC05.Text = "Charge OJC 05"
        Me.chkChargeOJC06.Location = New System.Drawing.Point(472, 1049)
        Me.chkChargeOJC06.Name = "chkChargeOJC06"
        Me.chkChargeOJC06.Size = New System.Drawing.Size(150, 20)
        Me.chkChargeOJC06.Text = "Charge OJC 06"
        Me.chkChargeOJC07.Location = New System.Drawing.Point(628, 1049)
        Me.chkChargeOJC07.Name = "chkChargeOJC07"
        Me.chkChargeOJC07.Size = New System.Drawing.Size(150, 20)
        Me.chkChargeOJC07.Text = "Charge OJC 07"
        Me.chkChargeOJC08.Location = New System.Drawing.Point(784, 1049)
        Me.chkChargeOJC08.Name = "chkChargeOJC08"
        Me.chkChargeOJC08.Size = New System.Drawing.Size(150, 20)
        Me.chkChargeOJC08.Text = "Charge OJC 08"
        Me.chkChargeOJC09.Location = New System.Drawing.Point(4, 1074)
        Me.chkChargeOJC09.Name = "chkChargeOJC09"
        Me.chkChargeOJC09.Size = New System.Drawing.Size(150, 20)
        Me.chkChargeOJC09.Text = "Charge OJC 09"
        Me.chkChargeOJC10.Location = New System.Drawing.Point(160, 1074)
        Me.chkChargeOJC10.Name = "chkChargeOJC10"
        Me.chkChargeOJC10.Size = New System.Drawing.Size(150, 20)
        Me.chkChargeOJC10.Text = "Charge OJC 10"
        Me.chkChargeOJC19.Location = New System.Drawing.Point(316, 1074)
        Me.chkChargeOJC19.Name = "chkChargeOJC19"
        Me.chkChargeOJC19.Size = New System.Drawing.Size(150, 20)
        Me.chkChargeOJC19.Text = "Charge OJC 19"
        Me.Label626.Location = New System.Drawing.Point(472, 1074)
        Me.Label626.Name = "Label626"
        Me.Label626.Size = New System.Drawing.Size(150, 20)
        Me.lblTotalChargeExpenses.Location = New System.Drawing.Point(628, 1074)
        Me.lblTotalChargeExpenses.Name = "lblTotalChargeExpenses"
        Me.lblTotalChargeExpenses.Size = New System.Drawing.Size(171, 20)
        Me.lblTotalChargeExpenses.Text = "Total Charge Expenses"
        Me.Label628.Location = New System.Drawing.Point(805, 1074)
        Me.Label628.Name = "Label628"
        Me.Label628.Size = New System.Drawing.Size(150, 20)
        Me.lblTotalChargeExpenses1.Location = New System.Drawing.Point(4, 1099)
        Me.lblTotalChargeExpenses1.Name = "lblTotalChargeExpenses1"
        Me.lblTotalChargeExpenses1.Size = New System.Drawing.Size(185, 20)
        Me.lblTotalChargeExpenses1.Text = "Total Charge Expenses 1"
        Me.chkNoBillOJC.Location = New System.Drawing.Point(195, 1099)
        Me.chkNoBillOJC.Name = "chkNoBillOJC"
        Me.chkNoBillOJC.Size = New System.Drawing.Size(150, 20)
        Me.chkNoBillOJC.Text = "No Bill OJC"
        Me.chkNoBillOJC2.Location = New System.Drawing.Point(351, 1099)
        Me.chkNoBillOJC2.Name = "chkNoBillOJC2"
        Me.chkNoBillOJC2.Size = New System.Drawing.Size(150, 20)
        Me.chkNoBillOJC2.Text = "No Bill OJC 2"
        Me.lblActiveMotionNotice.Location = New System.Drawing.Point(4, 288)
        Me.lblActiveMotionNotice.Name = "lblActiveMotionNotice"
        Me.lblActiveMotionNotice.Size = New System.Drawing.Size(164, 20)
        Me.lblActiveMotionNotice.Text = "Active Motion Notice"
        Me.chkActiveMotion.Location = New System.Drawing.Point(172, 4)
        Me.chkActiveMotion.Name = "chkActiveMotion"
        Me.chkActiveMotion.Size = New System.Drawing.Size(150, 20)
        Me.chkActiveMotion.Text = "Active Motion"
        Me.lstSearches1.Location = New System.Drawing.Point(328, 4)
        Me.lstSearches1.Name = "lstSearches1"
        Me.lstSearches1.Size = New System.Drawing.Size(310, 95)
        Me.lstSearches2.Location = New System.Drawing.Point(628, 89)
        Me.lstSearches2.Name = "lstSearches2"
        Me.lstSearches2.Size = New System.Drawing.Size(310, 95)
        Me.chkNoDoPOESearches1.Location = New System.Drawing.Point(4, 1066)
        Me.chkNoDoPOESearches1.Name = "chkNoDoPOESearches1"
        Me.chkNoDoPOESearches1.Size = New System.Drawing.Size(157, 20)
        Me.chkNoDoPOESearches1.Text = "No Do POESearches 1"
        Me.chkNoDoPOESearches2.Location = New System.Drawing.Point(316, 1091)
        Me.chkNoDoPOESearches2.Name = "chkNoDoPOESearches2"
        Me.chkNoDoPOESearches2.Size = New System.Drawing.Size(157, 20)
        Me.chkNoDoPOESearches2.Text = "No Do POESearches 2"
        Me.Panel19.Location = New System.Drawing.Point(4, 4)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(642, 592)
        Me.Panel19.AutoScroll = True
        Me.Panel19.Controls.Add(Me.chkActiveMotion)
        Me.Panel19.Controls.Add(Me.chkMotionActive)
        Me.Panel19.Controls.Add(Me.cboMotionType)
        Me.Panel19.Controls.Add(Me.cmdMotionRemove)
        Me.Panel19.Controls.Add(Me.cmdMotionNew)
        Me.Panel19.Controls.Add(Me.cmdMotionSave)
        Me.Panel19.Controls.Add(Me.txtMotionNotes)
        Me.Panel19.Controls.Add(Me.txtMotionStartDate)
        Me.Panel19.Controls.Add(Me.txtMotionDate5)
        Me.Panel19.Controls.Add(Me.txtMotionDate4)
        Me.Panel19.Controls.Add(Me.txtMotionDate3)
        Me.Panel19.Controls.Add(Me.txtMotionDate2)
        Me.Panel19.Controls.Add(Me.txtMotionDate1)
        Me.Panel19.Controls.Add(Me.lblMotionDate3)
        Me.Panel19.Controls.Add(Me.lblMotionDate6)
        Me.Panel19.Controls.Add(Me.lblMotionStartDate)
        Me.Panel19.Controls.Add(Me.lblMotionDate5)
        Me.Panel19.Controls.Add(Me.lblMotionDate1)
        Me.Panel19.Controls.Add(Me.lblMotionDate2)
        Me.Panel19.Controls.Add(Me.lblMotionDate4)
        Me.Panel19.Controls.Add(Me.lstMotions)
        Me.Panel19.Controls.Add(Me.txtMotionRI)
        Me.Panel19.Controls.Add(Me.lblMotionName)
        Me.Panel19.Controls.Add(Me.txtMotionTypeRI)
        Me.Panel19.Controls.Add(Me.lstMotionTypesRI)
        Me.Panel19.Controls.Add(Me.lstMotionTypesNRI)
        Me.Panel19.Controls.Add(Me.PickerMotion01)
        Me.Panel19.Controls.Add(Me.PickerMotion02)
        Me.Panel19.Controls.Add(Me.PickerMotion03)
        Me.Panel19.Controls.Add(Me.PickerMotion04)
        Me.Panel19.Controls.Add(Me.PickerMotion05)
        Me.Panel19.Controls.Add(Me.PickerMotion06)
        Me.Panel19.Controls.Add(Me.lblMotionJDName)
        Me.Panel19.Controls.Add(Me.cboMotionJDNames)
        Me.Panel19.Controls.Add(Me.txtMotionShortName)
        Me.Panel19.Controls.Add(Me.PanelMotions)
        Me.Label219.Location = New System.Drawing.Point(507, 1099)
        Me.Label219.Name = "Label219"
        Me.Label219.Size = New System.Drawing.Size(150, 20)
        Me.Label104.Location = New System.Drawing.Point(663, 1099)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(150, 20)
        Me.Label80.Location = New System.Drawing.Point(819, 1099)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(150, 20)
        Me.chkMotionActive.Location = New System.Drawing.Point(328, 4)
        Me.chkMotionActive.Name = "chkMotionActive"
        Me.chkMotionActive.Size = New System.Drawing.Size(150, 20)
        Me.chkMotionActive.Text = "Motion Active"
        Me.cboMotionType.Location = New System.Drawing.Point(484, 4)
        Me.cboMotionType.Name = "cboMotionType"
        Me.cboMotionType.Size = New System.Drawing.Size(150, 21)
        Me.cmdMotionRemove.Location = New System.Drawing.Point(4, 39)
        Me.cmdMotionRemove.Name = "cmdMotionRemove"
        Me.cmdMotionRemove.Size = New System.Drawing.Size(150, 23)
        Me.cmdMotionRemove.Text = "Motion Remove"
        Me.cmdMotionNew.Location = New System.Drawing.Point(160, 39)
        Me.cmdMotionNew.Name = "cmdMotionNew"
        Me.cmdMotionNew.Size = New System.Drawing.Size(150, 23)
        Me.cmdMotionNew.Text = "Motion New"
        Me.cmdMotionSave.Location = New System.Drawing.Point(316, 39)
        Me.cmdMotionSave.Name = "cmdMotionSave"
        Me.cmdMotionSave.Size = New System.Drawing.Size(150, 23)
        Me.cmdMotionSave.Text = "Motion Save"
        Me.Label264.Location = New System.Drawing.Point(4, 1124)
        Me.Label264.Name = "Label264"
        Me.Label264.Size = New System.Drawing.Size(150, 20)
        Me.txtMotionNotes.Location = New System.Drawing.Point(4, 67)
        Me.txtMotionNotes.Name = "txtMotionNotes"
        Me.txtMotionNotes.Size = New System.Drawing.Size(310, 95)
        Me.txtMotionStartDate.Location = New System.Drawing.Point(320, 67)
        Me.txtMotionStartDate.Name = "txtMotionStartDate"
        Me.txtMotionStartDate.Size = New System.Drawing.Size(150, 20)
        Me.txtMotionDate5.Location = New System.Drawing.Point(476, 67)
        Me.txtMotionDate5.Name = "txtMotionDate5"
        Me.txtMotionDate5.Size = New System.Drawing.Size(150, 20)
        Me.txtMotionDate4.Location = New System.Drawing.Point(4, 167)
        Me.txtMotionDate4.Name = "txtMotionDate4"
        Me.txtMotionDate4.Size = New System.Drawing.Size(150, 20)
        Me.txtMotionDate3.Location = New System.Drawing.Point(160, 167)
        Me.txtMotionDate3.Name = "txtMotionDate3"
        Me.txtMotionDate3.Size = New System.Drawing.Size(150, 20)
        Me.txtMotionDate2.Location = New System.Drawing.Point(316, 167)
        Me.txtMotionDate2.Name = "txtMotionDate2"
        Me.txtMotionDate2.Size = New System.Drawing.Size(150, 20)
        Me.txtMotionDate1.Location = New System.Drawing.Point(472, 167)
        Me.txtMotionDate1.Name = "txtMotionDate1"
        Me.txtMotionDate1.Size = New System.Drawing.Size(150, 20)
        Me.lblMotionDate3.Location = New System.Drawing.Point(4, 192)
        Me.lblMotionDate3.Name = "lblMotionDate3"
        Me.lblMotionDate3.Size = New System.Drawing.Size(150, 20)
        Me.lblMotionDate3.Text = "Motion Date 3"
        Me.lblMotionDate6.Location = New System.Drawing.Point(160, 192)
        Me.lblMotionDate6.Name = "lblMotionDate6"
        Me.lblMotionDate6.Size = New System.Drawing.Size(150, 20)
        Me.lblMotionDate6.Text = "Motion Date 6"
        Me.lblMotionStartDate.Location = New System.Drawing.Point(316, 192)
        Me.lblMotionStartDate.Name = "lblMotionStartDate"
        Me.lblMotionStartDate.Size = New System.Drawing.Size(150, 20)
        Me.lblMotionStartDate.Text = "Motion Start Date"
        Me.lblMotionDate5.Location = New System.Drawing.Point(472, 192)
        Me.lblMotionDate5.Name = "lblMotionDate5"
        Me.lblMotionDate5.Size = New System.Drawing.Size(150, 20)
        Me.lblMotionDate5.Text = "Motion Date 5"
        Me.lblMotionDate1.Location = New System.Drawing.Point(4, 217)
        Me.lblMotionDate1.Name = "lblMotionDate1"
        Me.lblMotionDate1.Size = New System.Drawing.Size(150, 20)
        Me.lblMotionDate1.Text = "Motion Date 1"
        Me.lblMotionDate2.Location = New System.Drawing.Point(160, 217)
        Me.lblMotionDate2.Name = "lblMotionDate2"
        Me.lblMotionDate2.Size = New System.Drawing.Size(150, 20)
        Me.lblMotionDate2.Text = "Motion Date 2"
        Me.lblMotionDate4.Location = New System.Drawing.Point(316, 217)
        Me.lblMotionDate4.Name = "lblMotionDate4"
        Me.lblMotionDate4.Size = New System.Drawing.Size(150, 20)
        Me.lblMotionDate4.Text = "Motion Date 4"
        Me.lstMotions.Location = New System.Drawing.Point(4, 242)
        Me.lstMotions.Name = "lstMotions"
        Me.lstMotions.Size = New System.Drawing.Size(310, 95)
        Me.txtMotionRI.Location = New System.Drawing.Point(320, 242)
        Me.txtMotionRI.Name = "txtMotionRI"
        Me.txtMotionRI.Size = New System.Drawing.Size(150, 20)
        Me.lblMotionName.Location = New System.Drawing.Point(476, 242)
        Me.lblMotionName.Name = "lblMotionName"
        Me.lblMotionName.Size = New System.Drawing.Size(150, 20)
        Me.lblMotionName.Text = ""
        Me.txtMotionTypeRI.Location = New System.Drawing.Point(4, 342)
        Me.txtMotionTypeRI.Name = "txtMotionTypeRI"
        Me.txtMotionTypeRI.Size = New System.Drawing.Size(150, 20)
        Me.chkNoDoBankSearches1.Location = New System.Drawing.Point(167, 1066)
        Me.chkNoDoBankSearches1.Name = "chkNoDoBankSearches1"
        Me.chkNoDoBankSearches1.Size = New System.Drawing.Size(171, 20)
        Me.chkNoDoBankSearches1.Text = "No Do Bank Searches 1"
        Me.chkNoDoBankSearches2.Location = New System.Drawing.Point(479, 1091)
        Me.chkNoDoBankSearches2.Name = "chkNoDoBankSearches2"
        Me.chkNoDoBankSearches2.Size = New System.Drawing.Size(171, 20)
        Me.chkNoDoBankSearches2.Text = "No Do Bank Searches 2"
        Me.lstMotionTypesRI.Location = New System.Drawing.Point(160, 342)
        Me.lstMotionTypesRI.Name = "lstMotionTypesRI"
        Me.lstMotionTypesRI.Size = New System.Drawing.Size(310, 95)
        Me.lstMotionTypesNRI.Location = New System.Drawing.Point(4, 442)
        Me.lstMotionTypesNRI.Name = "lstMotionTypesNRI"
        Me.lstMotionTypesNRI.Size = New System.Drawing.Size(310, 95)
        Me.PickerMotion01.Location = New System.Drawing.Point(320, 442)
        Me.PickerMotion01.Name = "PickerMotion01"
        Me.PickerMotion01.Size = New System.Drawing.Size(150, 20)
        Me.PickerMotion02.Location = New System.Drawing.Point(476, 442)
        Me.PickerMotion02.Name = "PickerMotion02"
        Me.PickerMotion02.Size = New System.Drawing.Size(150, 20)
        Me.PickerMotion03.Location = New System.Drawing.Point(4, 542)
        Me.PickerMotion03.Name = "PickerMotion03"
        Me.PickerMotion03.Size = New System.Drawing.Size(150, 20)
        Me.PickerMotion04.Location = New System.Drawing.Point(160, 542)
        Me.PickerMotion04.Name = "PickerMotion04"
        Me.PickerMotion04.Size = New System.Drawing.Size(150, 20)
        Me.PickerMotion05.Location = New System.Drawing.Point(316, 542)
        Me.PickerMotion05.Name = "PickerMotion05"
        Me.PickerMotion05.Size = New System.Drawing.Size(150, 20)
        Me.PickerMotion06.Location = New System.Drawing.Point(472, 542)
        Me.PickerMotion06.Name = "PickerMotion06"
        Me.PickerMotion06.Size = New System.Drawing.Size(150, 20)
        Me.lblMotionJDName.Location = New System.Drawing.Point(4, 567)
        Me.lblMotionJDName.Name = "lblMotionJDName"
        Me.lblMotionJDName.Size = New System.Drawing.Size(150, 20)
        Me.lblMotionJDName.Text = ""
        Me.cboMotionJDNames.Location = New System.Drawing.Point(160, 567)
        Me.cboMotionJDNames.Name = "cboMotionJDNames"
        Me.cboMotionJDNames.Size = New System.Drawing.Size(150, 21)
        Me.Label241.Location = New System.Drawing.Point(160, 1124)
        Me.Label241.Name = "Label241"
        Me.Label241.Size = New System.Drawing.Size(150, 20)
        Me.txtMotionShortName.Location = New System.Drawing.Point(316, 567)
        Me.txtMotionShortName.Name = "txtMotionShortName"
        Me.txtMotionShortName.Size = New System.Drawing.Size(150, 20)
        Me.lblLastWorkedDate.Location = New System.Drawing.Point(174, 288)
        Me.lblLastWorkedDate.Name = "lblLastWorkedDate"
        Me.lblLastWorkedDate.Size = New System.Drawing.Size(150, 20)
        Me.lblLastWorkedDate.Text = ""
        Me.TabCalendar.Name = "TabCalendar"
        Me.TabCalendar.Text = "Calendar"
        Me.TabCalendar.AutoScroll = True
        Me.TabCalendar.Controls.Add(Me.TabControl5)
        Me.Label217.Location = New System.Drawing.Point(4, 753)
        Me.Label217.Name = "Label217"
        Me.Label217.Size = New System.Drawing.Size(150, 20)
        Me.chkBillOJCSeperate.Location = New System.Drawing.Point(316, 1124)
        Me.chkBillOJCSeperate.Name = "chkBillOJCSeperate"
        Me.chkBillOJCSeperate.Size = New System.Drawing.Size(150, 20)
        Me.chkBillOJCSeperate.Text = "Bill OJCSeperate"
        Me.txtNextNumber.Location = New System.Drawing.Point(160, 753)
        Me.txtNextNumber.Name = "txtNextNumber"
        Me.txtNextNumber.Size = New System.Drawing.Size(150, 20)
        Me.txtNextNumber.Visible = False
        Me.Panel5.Location = New System.Drawing.Point(120, 120)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(658, 188)
        Me.Panel5.Visible = False
        Me.Panel5.AutoScroll = True
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.BackColor = System.Drawing.SystemColors.Info
        Me.Panel5.Controls.Add(Me.txtCheckMemo)
        Me.Panel5.Controls.Add(Me.txtCheckDate)
        Me.Panel5.Controls.Add(Me.cmdSaveCheck)
        Me.Panel5.Controls.Add(Me.Label247)
        Me.Panel5.Controls.Add(Me.Label257)
        Me.Panel5.Controls.Add(Me.DatePickerCheckDate)
        Me.Panel5.Controls.Add(Me.Label258)
        Me.Panel5.Controls.Add(Me.Label243)
        Me.Panel5.Controls.Add(Me.lstChecks)
        Me.Panel5.Controls.Add(Me.cmdDeleteCheck)
        Me.Panel5.Controls.Add(Me.linklabelCheckClose)
        Me.Panel5.Controls.Add(Me.Panelchecks)
        Me.txtCheckMemo.Location = New System.Drawing.Point(172, 4)
        Me.txtCheckMemo.Name = "txtCheckMemo"
        Me.txtCheckMemo.Size = New System.Drawing.Size(150, 20)
        Me.txtCheckDate.Location = New System.Drawing.Point(328, 4)
        Me.txtCheckDate.Name = "txtCheckDate"
        Me.txtCheckDate.Size = New System.Drawing.Size(150, 20)
        Me.cmdSaveCheck.Location = New System.Drawing.Point(484, 4)
        Me.cmdSaveCheck.Name = "cmdSaveCheck"
        Me.cmdSaveCheck.Size = New System.Drawing.Size(150, 23)
        Me.cmdSaveCheck.Text = "Save Check"
        Me.Label247.Location = New System.Drawing.Point(4, 39)
        Me.Label247.Name = "Label247"
        Me.Label247.Size = New System.Drawing.Size(150, 20)
        Me.Label257.Location = New System.Drawing.Point(160, 39)
        Me.Label257.Name = "Label257"
        Me.Label257.Size = New System.Drawing.Size(178, 20)
        Me.Label257.Text = "Date Picker Check Date"
        Me.DatePickerCheckDate.Location = New System.Drawing.Point(344, 39)
        Me.DatePickerCheckDate.Name = "DatePickerCheckDate"
        Me.DatePickerCheckDate.Size = New System.Drawing.Size(150, 20)
        Me.Label258.Location = New System.Drawing.Point(500, 39)
        Me.Label258.Name = "Label258"
        Me.Label258.Size = New System.Drawing.Size(150, 20)
        Me.Label243.Location = New System.Drawing.Point(4, 64)
        Me.Label243.Name = "Label243"
        Me.Label243.Size = New System.Drawing.Size(150, 20)
        Me.Label243.Text = "Checks"
        Me.lstChecks.Location = New System.Drawing.Point(160, 64)
        Me.lstChecks.Name = "lstChecks"
        Me.lstChecks.Size = New System.Drawing.Size(310, 95)
        Me.cmdChecksIssued.Location = New System.Drawing.Point(316, 753)
        Me.cmdChecksIssued.Name = "cmdChecksIssued"
        Me.cmdChecksIssued.Size = New System.Drawing.Size(150, 23)
        Me.cmdChecksIssued.Text = "Checks Issued"
        Me.cmdDeleteCheck.Location = New System.Drawing.Point(476, 64)
        Me.cmdDeleteCheck.Name = "cmdDeleteCheck"
        Me.cmdDeleteCheck.Size = New System.Drawing.Size(150, 23)
        Me.cmdDeleteCheck.Text = "Delete Check"
        Me.linklabelCheckClose.Location = New System.Drawing.Point(4, 164)
        Me.linklabelCheckClose.Name = "linklabelCheckClose"
        Me.linklabelCheckClose.Size = New System.Drawing.Size(150, 20)
        Me.linklabelCheckClose.Text = "Close"
        Me.cmdCombine.Location = New System.Drawing.Point(330, 288)
        Me.cmdCombine.Name = "cmdCombine"
        Me.cmdCombine.Size = New System.Drawing.Size(150, 23)
        Me.cmdCombine.Text = "Combine"
        Me.lblOriginalAmount.Location = New System.Drawing.Point(784, 1167)
        Me.lblOriginalAmount.Name = "lblOriginalAmount"
        Me.lblOriginalAmount.Size = New System.Drawing.Size(150, 20)
        Me.lblOriginalAmount.Text = ""
        Me.lblOriginalPreInterest.Location = New System.Drawing.Point(4, 1192)
        Me.lblOriginalPreInterest.Name = "lblOriginalPreInterest"
        Me.lblOriginalPreInterest.Size = New System.Drawing.Size(171, 20)
        Me.lblOriginalPreInterest.Text = ""
        Me.Label267.Location = New System.Drawing.Point(181, 1192)
        Me.Label267.Name = "Label267"
        Me.Label267.Size = New System.Drawing.Size(150, 20)
        Me.Label276.Location = New System.Drawing.Point(337, 1192)
        Me.Label276.Name = "Label276"
        Me.Label276.Size = New System.Drawing.Size(150, 20)
        Me.Label379.Location = New System.Drawing.Point(493, 1192)
        Me.Label379.Name = "Label379"
        Me.Label379.Size = New System.Drawing.Size(150, 20)
        Me.Label378.Location = New System.Drawing.Point(649, 1192)
        Me.Label378.Name = "Label378"
        Me.Label378.Size = New System.Drawing.Size(150, 20)
        Me.lblLast4SSN1.Location = New System.Drawing.Point(160, 1051)
        Me.lblLast4SSN1.Name = "lblLast4SSN1"
        Me.lblLast4SSN1.Size = New System.Drawing.Size(150, 20)
        Me.lblLast4SSN1.Text = ""
        Me.lblLast4SSN2.Location = New System.Drawing.Point(316, 1051)
        Me.lblLast4SSN2.Name = "lblLast4SSN2"
        Me.lblLast4SSN2.Size = New System.Drawing.Size(150, 20)
        Me.lblLast4SSN2.Text = ""
        Me.txtLast4SSN1.Location = New System.Drawing.Point(472, 1051)
        Me.txtLast4SSN1.Name = "txtLast4SSN1"
        Me.txtLast4SSN1.Size = New System.Drawing.Size(150, 20)
        Me.txtLast4SSN1.Text = "Last 4SSN 1"
        Me.Label376.Location = New System.Drawing.Point(805, 1192)
        Me.Label376.Name = "Label376"
        Me.Label376.Size = New System.Drawing.Size(150, 20)
        Me.txtLast4SSN4.Location = New System.Drawing.Point(628, 1051)
        Me.txtLast4SSN4.Name = "txtLast4SSN4"
        Me.txtLast4SSN4.Size = New System.Drawing.Size(150, 20)
        Me.txtLast4SSN4.Text = "Last 4SSN 4"
        Me.txtLast4SSN3.Location = New System.Drawing.Point(784, 1051)
        Me.txtLast4SSN3.Name = "txtLast4SSN3"
        Me.txtLast4SSN3.Size = New System.Drawing.Size(150, 20)
        Me.txtLast4SSN3.Text = "Last 4SSN 3"
        Me.txtLast4SSN2.Location = New System.Drawing.Point(4, 1079)
        Me.txtLast4SSN2.Name = "txtLast4SSN2"
        Me.txtLast4SSN2.Size = New System.Drawing.Size(150, 20)
        Me.txtLast4SSN2.Text = "Last 4SSN 2"
        Me.PanelDebtorList.Location = New System.Drawing.Point(4, 4)
        Me.PanelDebtorList.Name = "PanelDebtorList"
        Me.PanelDebtorList.Size = New System.Drawing.Size(162, 30)
        Me.PanelDebtorList.AutoScroll = True
        Me.PanelDebtorList.Controls.Add(Me.LabelDebtorList)
        Me.LabelDebtorList.Location = New System.Drawing.Point(4, 4)
        Me.LabelDebtorList.Name = "LabelDebtorList"
        Me.LabelDebtorList.Size = New System.Drawing.Size(150, 20)
        Me.LabelDebtorList.Text = "Debtor List"
        Me.PanelOtherCreditors.Location = New System.Drawing.Point(640, 4)
        Me.PanelOtherCreditors.Name = "PanelOtherCreditors"
        Me.PanelOtherCreditors.Size = New System.Drawing.Size(162, 30)
        Me.PanelOtherCreditors.AutoScroll = True
        Me.PanelOtherCreditors.Controls.Add(Me.LabelOtherCreditors)
        Me.LabelOtherCreditors.Location = New System.Drawing.Point(4, 4)
        Me.LabelOtherCreditors.Name = "LabelOtherCreditors"
        Me.LabelOtherCreditors.Size = New System.Drawing.Size(150, 20)
        Me.LabelOtherCreditors.Text = "Other Creditors"
        Me.Panelletters.Location = New System.Drawing.Point(328, 4)
        Me.Panelletters.Name = "Panelletters"
        Me.Panelletters.Size = New System.Drawing.Size(162, 30)
        Me.Panelletters.AutoScroll = True
        Me.Panelletters.Controls.Add(Me.Labelletters)
        Me.Labelletters.Location = New System.Drawing.Point(4, 4)
        Me.Labelletters.Name = "Labelletters"
        Me.Labelletters.Size = New System.Drawing.Size(150, 20)
        Me.Labelletters.Text = "letters"
        Me.Panelchecks.Location = New System.Drawing.Point(4, 4)
        Me.Panelchecks.Name = "Panelchecks"
        Me.Panelchecks.Size = New System.Drawing.Size(162, 30)
        Me.Panelchecks.AutoScroll = True
        Me.Panelchecks.Controls.Add(Me.Labelchecks)
        Me.Labelchecks.Location = New System.Drawing.Point(4, 4)
        Me.Labelchecks.Name = "Labelchecks"
        Me.Labelchecks.Size = New System.Drawing.Size(150, 20)
        Me.Labelchecks.Text = "checks"
        Me.Panelhistory.Location = New System.Drawing.Point(4, 4)
        Me.Panelhistory.Name = "Panelhistory"
        Me.Panelhistory.Size = New System.Drawing.Size(162, 30)
        Me.Panelhistory.AutoScroll = True
        Me.Panelhistory.Controls.Add(Me.Labelhistory)
        Me.Labelhistory.Location = New System.Drawing.Point(4, 4)
        Me.Labelhistory.Name = "Labelhistory"
        Me.Labelhistory.Size = New System.Drawing.Size(150, 20)
        Me.Labelhistory.Text = "history"
        Me.PanelGarnishmentList.Location = New System.Drawing.Point(484, 4)
        Me.PanelGarnishmentList.Name = "PanelGarnishmentList"
        Me.PanelGarnishmentList.Size = New System.Drawing.Size(162, 30)
        Me.PanelGarnishmentList.AutoScroll = True
        Me.PanelGarnishmentList.Controls.Add(Me.LabelGarnishmentList)
        Me.LabelGarnishmentList.Location = New System.Drawing.Point(4, 4)
        Me.LabelGarnishmentList.Name = "LabelGarnishmentList"
        Me.LabelGarnishmentList.Size = New System.Drawing.Size(150, 20)
        Me.LabelGarnishmentList.Text = "Garnishment List"
        Me.PanelMotions.Location = New System.Drawing.Point(4, 4)
        Me.PanelMotions.Name = "PanelMotions"
        Me.PanelMotions.Size = New System.Drawing.Size(162, 30)
        Me.PanelMotions.AutoScroll = True
        Me.PanelMotions.Controls.Add(Me.LabelMotions)
        Me.LabelMotions.Location = New System.Drawing.Point(4, 4)
        Me.LabelMotions.Name = "LabelMotions"
        Me.LabelMotions.Size = New System.Drawing.Size(150, 20)
        Me.LabelMotions.Text = "Motions"
        Me.PanelDocList1.Location = New System.Drawing.Point(4, 4)
        Me.PanelDocList1.Name = "PanelDocList1"
        Me.PanelDocList1.Size = New System.Drawing.Size(162, 30)
        Me.PanelDocList1.AutoScroll = True
        Me.PanelDocList1.Controls.Add(Me.LabelDocList1)
        Me.LabelDocList1.Location = New System.Drawing.Point(4, 4)
        Me.LabelDocList1.Name = "LabelDocList1"
        Me.LabelDocList1.Size = New System.Drawing.Size(150, 20)
        Me.LabelDocList1.Text = "Doc List 1"
        Me.PanelCreditorsPaid.Location = New System.Drawing.Point(4, 62)
        Me.PanelCreditorsPaid.Name = "PanelCreditorsPaid"
        Me.PanelCreditorsPaid.Size = New System.Drawing.Size(162, 30)
        Me.PanelCreditorsPaid.AutoScroll = True
        Me.PanelCreditorsPaid.Controls.Add(Me.LabelCreditorsPaid)
        Me.LabelCreditorsPaid.Location = New System.Drawing.Point(4, 4)
        Me.LabelCreditorsPaid.Name = "LabelCreditorsPaid"
        Me.LabelCreditorsPaid.Size = New System.Drawing.Size(150, 20)
        Me.LabelCreditorsPaid.Text = "Creditors Paid"
        Me.PanelSearches2.Location = New System.Drawing.Point(4, 4)
        Me.PanelSearches2.Name = "PanelSearches2"
        Me.PanelSearches2.Size = New System.Drawing.Size(162, 30)
        Me.PanelSearches2.AutoScroll = True
        Me.PanelSearches2.Controls.Add(Me.LabelSearches2)
        Me.LabelSearches2.Location = New System.Drawing.Point(4, 4)
        Me.LabelSearches2.Name = "LabelSearches2"
        Me.LabelSearches2.Size = New System.Drawing.Size(150, 20)
        Me.LabelSearches2.Text = "Searches 2"
        Me.PanelOwedCreditors.Location = New System.Drawing.Point(172, 62)
        Me.PanelOwedCreditors.Name = "PanelOwedCreditors"
        Me.PanelOwedCreditors.Size = New System.Drawing.Size(162, 30)
        Me.PanelOwedCreditors.AutoScroll = True
        Me.PanelOwedCreditors.Controls.Add(Me.LabelOwedCreditors)
        Me.LabelOwedCreditors.Location = New System.Drawing.Point(4, 4)
        Me.LabelOwedCreditors.Name = "LabelOwedCreditors"
        Me.LabelOwedCreditors.Size = New System.Drawing.Size(150, 20)
        Me.LabelOwedCreditors.Text = "Owed Creditors"
        Me.PanelSearches1.Location = New System.Drawing.Point(4, 4)
        Me.PanelSearches1.Name = "PanelSearches1"
        Me.PanelSearches1.Size = New System.Drawing.Size(162, 30)
        Me.PanelSearches1.AutoScroll = True
        Me.PanelSearches1.Controls.Add(Me.LabelSearches1)
        Me.LabelSearches1.Location = New System.Drawing.Point(4, 4)
        Me.LabelSearches1.Name = "LabelSearches1"
        Me.LabelSearches1.Size = New System.Drawing.Size(150, 20)
        Me.LabelSearches1.Text = "Searches 1"
        Me.Panel20.Location = New System.Drawing.Point(4, 4)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(641, 103)
        Me.Panel20.AutoScroll = True
        Me.Panel20.Controls.Add(Me.Label377)
        Me.Panel20.Controls.Add(Me.LstDebtorPayments)
        Me.Panel20.Controls.Add(Me.Label380)
        Me.Label377.Location = New System.Drawing.Point(4, 4)
        Me.Label377.Name = "Label377"
        Me.Label377.Size = New System.Drawing.Size(157, 20)
        Me.Label377.Text = "Lst Debtor Payments"
        Me.LstDebtorPayments.Location = New System.Drawing.Point(167, 4)
        Me.LstDebtorPayments.Name = "LstDebtorPayments"
        Me.LstDebtorPayments.Size = New System.Drawing.Size(310, 95)
        Me.Label380.Location = New System.Drawing.Point(483, 4)
        Me.Label380.Name = "Label380"
        Me.Label380.Size = New System.Drawing.Size(150, 20)
        Me.TxtGarnNotes.Location = New System.Drawing.Point(4, 4)
        Me.TxtGarnNotes.Name = "TxtGarnNotes"
        Me.TxtGarnNotes.Size = New System.Drawing.Size(310, 95)
        Me.Label428.Location = New System.Drawing.Point(160, 1079)
        Me.Label428.Name = "Label428"
        Me.Label428.Size = New System.Drawing.Size(150, 20)
        Me.Label381.Location = New System.Drawing.Point(316, 1079)
        Me.Label381.Name = "Label381"
        Me.Label381.Size = New System.Drawing.Size(150, 20)
        Me.TabControl6.Location = New System.Drawing.Point(4, 55)
        Me.TabControl6.Name = "TabControl6"
        Me.TabControl6.Size = New System.Drawing.Size(958, 400)
        Me.TabControl6.Text = "Control 6"
        Me.TabControl6.Controls.Add(Me.TabPage10)
        Me.TabControl6.Controls.Add(Me.TabPage11)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Text = "Garnishment Notes"
        Me.TabPage10.AutoScroll = True
        Me.TabPage10.Controls.Add(Me.TxtGarnNotes)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Text = "New Note"
        Me.TabPage11.AutoScroll = True
        Me.TabPage11.Controls.Add(Me.CmdSubmitG)
        Me.TabPage11.Controls.Add(Me.TxtNewNotesG)
        Me.TabPage11.Controls.Add(Me.CmdSpellCheckG)
        Me.CmdSwap1.Location = New System.Drawing.Point(472, 1079)
        Me.CmdSwap1.Name = "CmdSwap1"
        Me.CmdSwap1.Size = New System.Drawing.Size(150, 23)
        Me.CmdSwap1.Text = "Swap 1"
        Me.CmdSwap2.Location = New System.Drawing.Point(628, 1079)
        Me.CmdSwap2.Name = "CmdSwap2"
        Me.CmdSwap2.Size = New System.Drawing.Size(150, 23)
        Me.CmdSwap2.Text = "Swap 2"
        Me.CmdSwap2.Enabled = False
        Me.Label389.Location = New System.Drawing.Point(784, 1079)
        Me.Label389.Name = "Label389"
        Me.Label389.Size = New System.Drawing.Size(150, 20)
        Me.Panel21.Location = New System.Drawing.Point(120, 120)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(162, 30)
        Me.Panel21.Visible = False
        Me.Panel21.AutoScroll = True
        Me.Panel21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel21.BackColor = System.Drawing.SystemColors.Info
        Me.Panel21.Controls.Add(Me.Label429)
        Me.Label429.Location = New System.Drawing.Point(4, 4)
        Me.Label429.Name = "Label429"
        Me.Label429.Size = New System.Drawing.Size(150, 20)
        Me.CmdSubmitG.Location = New System.Drawing.Point(4, 4)
        Me.CmdSubmitG.Name = "CmdSubmitG"
        Me.CmdSubmitG.Size = New System.Drawing.Size(150, 23)
        Me.CmdSubmitG.Text = "Submit G"
        Me.TxtNewNotesG.Location = New System.Drawing.Point(160, 4)
        Me.TxtNewNotesG.Name = "TxtNewNotesG"
        Me.TxtNewNotesG.Size = New System.Drawing.Size(310, 95)
        Me.CmdSpellCheckG.Location = New System.Drawing.Point(476, 4)
        Me.CmdSpellCheckG.Name = "CmdSpellCheckG"
        Me.CmdSpellCheckG.Size = New System.Drawing.Size(150, 23)
        Me.CmdSpellCheckG.Text = "Spell Check G"
        Me.Label430.Location = New System.Drawing.Point(4, 1107)
        Me.Label430.Name = "Label430"
        Me.Label430.Size = New System.Drawing.Size(150, 20)
        Me.Label431.Location = New System.Drawing.Point(160, 1107)
        Me.Label431.Name = "Label431"
        Me.Label431.Size = New System.Drawing.Size(150, 20)
        Me.Label431.Text = "Debtor Name 5"
        Me.CboDebtorName5.Location = New System.Drawing.Point(316, 1107)
        Me.CboDebtorName5.Name = "CboDebtorName5"
        Me.CboDebtorName5.Size = New System.Drawing.Size(150, 21)
        Me.ChkJDDoc.Location = New System.Drawing.Point(4, 167)
        Me.ChkJDDoc.Name = "ChkJDDoc"
        Me.ChkJDDoc.Size = New System.Drawing.Size(150, 20)
        Me.ChkJDDoc.Text = "JDDoc"
        Me.ChkOJCDoc.Location = New System.Drawing.Point(160, 167)
        Me.ChkOJCDoc.Name = "ChkOJCDoc"
        Me.ChkOJCDoc.Size = New System.Drawing.Size(150, 20)
        Me.ChkOJCDoc.Text = "OJCDoc"
        Me.txtDebtorID5.Location = New System.Drawing.Point(472, 1107)
        Me.txtDebtorID5.Name = "txtDebtorID5"
        Me.txtDebtorID5.Size = New System.Drawing.Size(150, 20)
        Me.Panel22.Location = New System.Drawing.Point(4, 460)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(162, 30)
        Me.Panel22.AutoScroll = True
        Me.Panel22.Controls.Add(Me.Label432)
        Me.Label432.Location = New System.Drawing.Point(4, 4)
        Me.Label432.Name = "Label432"
        Me.Label432.Size = New System.Drawing.Size(150, 20)
        Me.txtDate2.Location = New System.Drawing.Point(472, 416)
        Me.txtDate2.Name = "txtDate2"
        Me.txtDate2.Size = New System.Drawing.Size(150, 20)
        Me.txtDate3.Location = New System.Drawing.Point(628, 416)
        Me.txtDate3.Name = "txtDate3"
        Me.txtDate3.Size = New System.Drawing.Size(150, 20)
        Me.txtExpenseAmount1.Location = New System.Drawing.Point(472, 1124)
        Me.txtExpenseAmount1.Name = "txtExpenseAmount1"
        Me.txtExpenseAmount1.Size = New System.Drawing.Size(150, 20)
        Me.txtExpenseAmount2.Location = New System.Drawing.Point(628, 1124)
        Me.txtExpenseAmount2.Name = "txtExpenseAmount2"
        Me.txtExpenseAmount2.Size = New System.Drawing.Size(150, 20)
        Me.txtExpenseAmount3.Location = New System.Drawing.Point(784, 1124)
        Me.txtExpenseAmount3.Name = "txtExpenseAmount3"
        Me.txtExpenseAmount3.Size = New System.Drawing.Size(150, 20)
        Me.txtExpenseAmount4.Location = New System.Drawing.Point(4, 1149)
        Me.txtExpenseAmount4.Name = "txtExpenseAmount4"
        Me.txtExpenseAmount4.Size = New System.Drawing.Size(150, 20)
        Me.txtExpenseAmount5.Location = New System.Drawing.Point(160, 1149)
        Me.txtExpenseAmount5.Name = "txtExpenseAmount5"
        Me.txtExpenseAmount5.Size = New System.Drawing.Size(150, 20)
        Me.txtExpenseAmount6.Location = New System.Drawing.Point(316, 1149)
        Me.txtExpenseAmount6.Name = "txtExpenseAmount6"
        Me.txtExpenseAmount6.Size = New System.Drawing.Size(150, 20)
        Me.txtExpenseAmount7.Location = New System.Drawing.Point(472, 1149)
        Me.txtExpenseAmount7.Name = "txtExpenseAmount7"
        Me.txtExpenseAmount7.Size = New System.Drawing.Size(150, 20)
        Me.txtExpenseAmount8.Location = New System.Drawing.Point(628, 1149)
        Me.txtExpenseAmount8.Name = "txtExpenseAmount8"
        Me.txtExpenseAmount8.Size = New System.Drawing.Size(150, 20)
        Me.txtExpenseMemo1.Location = New System.Drawing.Point(784, 1149)
        Me.txtExpenseMemo1.Name = "txtExpenseMemo1"
        Me.txtExpenseMemo1.Size = New System.Drawing.Size(150, 20)
        Me.txtExpenseMemo2.Location = New System.Drawing.Point(4, 1174)
        Me.txtExpenseMemo2.Name = "txtExpenseMemo2"
        Me.txtExpenseMemo2.Size = New System.Drawing.Size(150, 20)
        Me.txtExpenseMemo3.Location = New System.Drawing.Point(160, 1174)
        Me.txtExpenseMemo3.Name = "txtExpenseMemo3"
        Me.txtExpenseMemo3.Size = New System.Drawing.Size(150, 20)
        Me.txtExpenseDate1.Location = New System.Drawing.Point(316, 1174)
        Me.txtExpenseDate1.Name = "txtExpenseDate1"
        Me.txtExpenseDate1.Size = New System.Drawing.Size(150, 20)
        Me.txtExpenseDate2.Location = New System.Drawing.Point(472, 1174)
        Me.txtExpenseDate2.Name = "txtExpenseDate2"
        Me.txtExpenseDate2.Size = New System.Drawing.Size(150, 20)
        Me.txtExpenseDate3.Location = New System.Drawing.Point(628, 1174)
        Me.txtExpenseDate3.Name = "txtExpenseDate3"
        Me.txtExpenseDate3.Size = New System.Drawing.Size(150, 20)
        Me.txtExpenseDate4.Location = New System.Drawing.Point(784, 1174)
        Me.txtExpenseDate4.Name = "txtExpenseDate4"
        Me.txtExpenseDate4.Size = New System.Drawing.Size(150, 20)
        Me.txtExpenseDate5.Location = New System.Drawing.Point(4, 1199)
        Me.txtExpenseDate5.Name = "txtExpenseDate5"
        Me.txtExpenseDate5.Size = New System.Drawing.Size(150, 20)
        Me.txtExpenseDate6.Location = New System.Drawing.Point(160, 1199)
        Me.txtExpenseDate6.Name = "txtExpenseDate6"
        Me.txtExpenseDate6.Size = New System.Drawing.Size(150, 20)
        Me.txtExpenseDate7.Location = New System.Drawing.Point(316, 1199)
        Me.txtExpenseDate7.Name = "txtExpenseDate7"
        Me.txtExpenseDate7.Size = New System.Drawing.Size(150, 20)
        Me.txtExpenseDate8.Location = New System.Drawing.Point(472, 1199)
        Me.txtExpenseDate8.Name = "txtExpenseDate8"
        Me.txtExpenseDate8.Size = New System.Drawing.Size(150, 20)
        Me.lblInterestSince1.Location = New System.Drawing.Point(4, 1217)
        Me.lblInterestSince1.Name = "lblInterestSince1"
        Me.lblInterestSince1.Size = New System.Drawing.Size(150, 20)
        Me.lblInterestSince1.Text = ""
        Me.lblInterestSince2.Location = New System.Drawing.Point(160, 1217)
        Me.lblInterestSince2.Name = "lblInterestSince2"
        Me.lblInterestSince2.Size = New System.Drawing.Size(150, 20)
        Me.lblInterestSince2.Text = ""
        Me.lblInterestSince3.Location = New System.Drawing.Point(316, 1217)
        Me.lblInterestSince3.Name = "lblInterestSince3"
        Me.lblInterestSince3.Size = New System.Drawing.Size(150, 20)
        Me.lblInterestSince3.Text = ""
        Me.lblInterestSince4.Location = New System.Drawing.Point(472, 1217)
        Me.lblInterestSince4.Name = "lblInterestSince4"
        Me.lblInterestSince4.Size = New System.Drawing.Size(150, 20)
        Me.lblInterestSince4.Text = ""
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(1008, 870)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel99)
        Me.Controls.Add(Me.Panel10)
        Me.Controls.Add(Me.Panel12)
        Me.Controls.Add(Me.Panel11)
        Me.Controls.Add(Me.Panel15)
        Me.Controls.Add(Me.Panel17)
        Me.Controls.Add(Me.Panel18)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel21)
        Me.Controls.Add(Me.TbcMain)
        Me.Controls.Add(Me.rdoSolicitation)
        Me.Controls.Add(Me.rdoPurged)
        Me.Controls.Add(Me.rdoJudgment)
        Me.Controls.Add(Me.RdoCollection)
        Me.Controls.Add(Me.rdoSatisfied)
        Me.Controls.Add(Me.CmdLockUnlock)
        Me.Controls.Add(Me.CmdCancel)
        Me.Controls.Add(Me.CmdSave)
        Me.Controls.Add(Me.lblCurrentBalance)
        Me.Controls.Add(Me.lblHeader)
        Me.Controls.Add(Me.lblTopCurrentDue)
        Me.Controls.Add(Me.lblAccountNumber)
        Me.Controls.Add(Me.CmdRecordPayment)
        Me.Controls.Add(Me.txtIDNumber)
        Me.Controls.Add(Me.txtCurrentDate)
        Me.Controls.Add(Me.txtSavedCourtCosts)
        Me.Controls.Add(Me.txtSavedCreditorFees)
        Me.Controls.Add(Me.txtSavedRecoveryFees)
        Me.Controls.Add(Me.txtSavedPayments)
        Me.Controls.Add(Me.txtLastWorked)
        Me.Controls.Add(Me.lblWhoAssigned)
        Me.Controls.Add(Me.cboCollectionType)
        Me.Controls.Add(Me.txtSavedInterest)
        Me.Controls.Add(Me.txtSavedRebates)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.txtBackColor)
        Me.Controls.Add(Me.cmdNext)
        Me.Controls.Add(Me.cmdPrevious)
        Me.Controls.Add(Me.lblDebtorCount)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.lblAccountNumber1)
        Me.Controls.Add(Me.cmdDeleteAccount)
        Me.Controls.Add(Me.cmdCourtsSheriffs)
        Me.Controls.Add(Me.cmdOtherAddresses)
        Me.Controls.Add(Me.lblAdmin)
        Me.Controls.Add(Me.lblAdmin1)
        Me.Controls.Add(Me.lblAdmin2)
        Me.Controls.Add(Me.Label638)
        Me.Controls.Add(Me.CboAccountStatus)
        Me.Controls.Add(Me.chkSaveOnNext)
        Me.Controls.Add(Me.rdoClosed)
        Me.Controls.Add(Me.lblActivePaymentNotice)
        Me.Controls.Add(Me.lblActiveGarnishmentNotice)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.lblAttachedDocumentsNotice)
        Me.Controls.Add(Me.cboSubStatusJ)
        Me.Controls.Add(Me.Panel51)
        Me.Controls.Add(Me.rdoPendingBK)
        Me.Controls.Add(Me.cboSubStatusS)
        Me.Controls.Add(Me.cboSubStatusC)
        Me.Controls.Add(Me.Panel16)
        Me.Controls.Add(Me.cmdReset)
        Me.Controls.Add(Me.cmdViewUsers)
        Me.Controls.Add(Me.cmdPaths)
        Me.Controls.Add(Me.lblActiveMotionNotice)
        Me.Controls.Add(Me.lblLastWorkedDate)
        Me.Controls.Add(Me.cmdCombine)
        Me.Name = "FrmAccount"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DraraFen - Account Screen"
        Me.TbcMain.ResumeLayout(False)
        Me.TabDebtor1.ResumeLayout(False)
        Me.TabDebtor1.PerformLayout()
        Me.TabDebtor2.ResumeLayout(False)
        Me.TabDebtor2.PerformLayout()
        Me.TabCreditor.ResumeLayout(False)
        Me.TabCreditor.PerformLayout()
        Me.TabJudgment.ResumeLayout(False)
        Me.TabJudgment.PerformLayout()
        Me.TabPayments.ResumeLayout(False)
        Me.TabPayments.PerformLayout()
        Me.TabMemo.ResumeLayout(False)
        Me.TabMemo.PerformLayout()
        Me.TabDebtorList.ResumeLayout(False)
        Me.TabDebtorList.PerformLayout()
        Me.tbcControl1.ResumeLayout(False)
        Me.TabEmploymentBanking1.ResumeLayout(False)
        Me.TabEmploymentBanking1.PerformLayout()
        Me.TabAssets1.ResumeLayout(False)
        Me.TabAssets1.PerformLayout()
        Me.tbcControl2.ResumeLayout(False)
        Me.TabEmploymentBanking2.ResumeLayout(False)
        Me.TabEmploymentBanking2.PerformLayout()
        Me.TabAssets2.ResumeLayout(False)
        Me.TabAssets2.PerformLayout()
        Me.TabLetters1.ResumeLayout(False)
        Me.TabLetters1.PerformLayout()
        Me.TabLetters2.ResumeLayout(False)
        Me.TabLetters2.PerformLayout()
        Me.TabExpenses.ResumeLayout(False)
        Me.TabExpenses.PerformLayout()
        Me.tbcControl3.ResumeLayout(False)
        Me.TabStyle.ResumeLayout(False)
        Me.TabStyle.PerformLayout()
        Me.TabSolicitationLetters.ResumeLayout(False)
        Me.TabSolicitationLetters.PerformLayout()
        Me.tbcControl4.ResumeLayout(False)
        Me.TabDebtorPayments.ResumeLayout(False)
        Me.TabDebtorPayments.PerformLayout()
        Me.TabCreditorPayments.ResumeLayout(False)
        Me.TabCreditorPayments.PerformLayout()
        Me.TabCurrentGarnishments.ResumeLayout(False)
        Me.TabCurrentGarnishments.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabControl5.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPrint.ResumeLayout(False)
        Me.TabPrint.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabNotes1.ResumeLayout(False)
        Me.TabNotes1.PerformLayout()
        Me.TabRemarks2.ResumeLayout(False)
        Me.TabRemarks2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.PanelLetter1.ResumeLayout(False)
        Me.PanelLetter1.PerformLayout()
        Me.PanelLetter2.ResumeLayout(False)
        Me.PanelLetter2.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.TabUserDefined.ResumeLayout(False)
        Me.TabUserDefined.PerformLayout()
        Me.Panel99.ResumeLayout(False)
        Me.Panel99.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.pnlC1.ResumeLayout(False)
        Me.pnlC1.PerformLayout()
        Me.pnlD1.ResumeLayout(False)
        Me.pnlD1.PerformLayout()
        Me.PnlD2.ResumeLayout(False)
        Me.PnlD2.PerformLayout()
        Me.TabUserDefinedD1.ResumeLayout(False)
        Me.TabUserDefinedD1.PerformLayout()
        Me.TabUserDefinedD2.ResumeLayout(False)
        Me.TabUserDefinedD2.PerformLayout()
        Me.TabImportantInfo.ResumeLayout(False)
        Me.TabImportantInfo.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.tabSearches.ResumeLayout(False)
        Me.tabSearches.PerformLayout()
        Me.TabSearches2.ResumeLayout(False)
        Me.TabSearches2.PerformLayout()
        Me.TabRestore.ResumeLayout(False)
        Me.TabRestore.PerformLayout()
        Me.TabScheduledMailMerge.ResumeLayout(False)
        Me.TabScheduledMailMerge.PerformLayout()
        Me.TabScheduledMailMerge2.ResumeLayout(False)
        Me.TabScheduledMailMerge2.PerformLayout()
        Me.Panel51.ResumeLayout(False)
        Me.Panel51.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.TabAttachedDocsMotions.ResumeLayout(False)
        Me.TabAttachedDocsMotions.PerformLayout()
        Me.TabControl3.ResumeLayout(False)
        Me.TabAttachedDocs.ResumeLayout(False)
        Me.TabAttachedDocs.PerformLayout()
        Me.TabMotion1.ResumeLayout(False)
        Me.TabMotion1.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        Me.TabCalendar.ResumeLayout(False)
        Me.TabCalendar.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.PanelDebtorList.ResumeLayout(False)
        Me.PanelDebtorList.PerformLayout()
        Me.PanelOtherCreditors.ResumeLayout(False)
        Me.PanelOtherCreditors.PerformLayout()
        Me.Panelletters.ResumeLayout(False)
        Me.Panelletters.PerformLayout()
        Me.Panelchecks.ResumeLayout(False)
        Me.Panelchecks.PerformLayout()
        Me.Panelhistory.ResumeLayout(False)
        Me.Panelhistory.PerformLayout()
        Me.PanelGarnishmentList.ResumeLayout(False)
        Me.PanelGarnishmentList.PerformLayout()
        Me.PanelMotions.ResumeLayout(False)
        Me.PanelMotions.PerformLayout()
        Me.PanelDocList1.ResumeLayout(False)
        Me.PanelDocList1.PerformLayout()
        Me.PanelCreditorsPaid.ResumeLayout(False)
        Me.PanelCreditorsPaid.PerformLayout()
        Me.PanelSearches2.ResumeLayout(False)
        Me.PanelSearches2.PerformLayout()
        Me.PanelOwedCreditors.ResumeLayout(False)
        Me.PanelOwedCreditors.PerformLayout()
        Me.PanelSearches1.ResumeLayout(False)
        Me.PanelSearches1.PerformLayout()
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        Me.TabControl6.ResumeLayout(False)
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage10.PerformLayout()
        Me.TabPage11.ResumeLayout(False)
        Me.TabPage11.PerformLayout()
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
