Partial Class FrmToDoList
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmToDoList))
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.lblPrintingHeader = New System.Windows.Forms.Label()
        Me.Line01 = New System.Windows.Forms.Label()
        Me.cmdPrintOtherPaper = New System.Windows.Forms.Button()
        Me.cmdPrintPerforatedPaper = New System.Windows.Forms.Button()
        Me.cmdPrintRegularPaper = New System.Windows.Forms.Button()
        Me.reportDocument1 = New CrystalDecisions.CrystalReports.Engine.ReportDocument()
        Me.lblWIPHeader = New System.Windows.Forms.Label()
        Me.lstReview = New System.Windows.Forms.ListBox()
        Me.lblReviewsDue = New System.Windows.Forms.Label()
        Me.Line02 = New System.Windows.Forms.Label()
        Me.Line08 = New System.Windows.Forms.Label()
        Me.Line12 = New System.Windows.Forms.Label()
        Me.lstGarnishment = New System.Windows.Forms.ListBox()
        Me.Line07 = New System.Windows.Forms.Label()
        Me.Line13 = New System.Windows.Forms.Label()
        Me.Line03 = New System.Windows.Forms.Label()
        Me.lblHeader = New System.Windows.Forms.Label()
        Me.cmdVerifyAddresses = New System.Windows.Forms.Button()
        Me.cmdGetReview = New System.Windows.Forms.Button()
        Me.Line06 = New System.Windows.Forms.Label()
        Me.cmdGarnishments = New System.Windows.Forms.Button()
        Me.lblActiveGarnishments = New System.Windows.Forms.Label()
        Me.cmdPossGarnishments = New System.Windows.Forms.Button()
        Me.lblPossGarnishments = New System.Windows.Forms.Label()
        Me.Line05 = New System.Windows.Forms.Label()
        Me.cmdLatePayments = New System.Windows.Forms.Button()
        Me.lblLatePayments = New System.Windows.Forms.Label()
        Me.lstPossGarnishments = New System.Windows.Forms.ListBox()
        Me.lstLatePayments = New System.Windows.Forms.ListBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblVerifyAddresses1 = New System.Windows.Forms.Label()
        Me.lstVerifyAddresses = New System.Windows.Forms.ListBox()
        Me.lblNeedToPrint = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmdExpiringSOL = New System.Windows.Forms.Button()
        Me.lblSOLDue = New System.Windows.Forms.Label()
        Me.cmdExpiringAgreements = New System.Windows.Forms.Button()
        Me.lblAgreementsDue = New System.Windows.Forms.Label()
        Me.lstExpiringSOL = New System.Windows.Forms.ListBox()
        Me.lstExpiringAgreements = New System.Windows.Forms.ListBox()
        Me.cmdContractsOut = New System.Windows.Forms.Button()
        Me.lblContractsOut = New System.Windows.Forms.Label()
        Me.lstContractsOut = New System.Windows.Forms.ListBox()
        Me.chkVerifyLeave = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmdPrintE = New System.Windows.Forms.Button()
        Me.cmdPrintL = New System.Windows.Forms.Button()
        Me.lblRegularPaper = New System.Windows.Forms.Label()
        Me.lblPerforatedPaper = New System.Windows.Forms.Label()
        Me.lblOtherPaper = New System.Windows.Forms.Label()
        Me.lblWIPDue = New System.Windows.Forms.Label()
        Me.lstWIP = New System.Windows.Forms.ListBox()
        Me.cmdWIP = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar()
        Me.Label578 = New System.Windows.Forms.Label()
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.cmdCancel1 = New System.Windows.Forms.Button()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.chkAdmin = New System.Windows.Forms.CheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmdReset = New System.Windows.Forms.Button()
        Me.chkDefault = New System.Windows.Forms.CheckBox()
        Me.cmdGetData = New System.Windows.Forms.Button()
        Me.txtPopChange = New System.Windows.Forms.TextBox()
        Me.chkSeeIndy = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lstDB = New System.Windows.Forms.ListBox()
        Me.cmdMarkAllDebtors = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cboAccountStatus = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmdReviewReset = New System.Windows.Forms.Button()
        Me.cmdMarkCancel = New System.Windows.Forms.Button()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.lblWIPHead = New System.Windows.Forms.Label()
        Me.lblReviewHead = New System.Windows.Forms.Label()
        Me.lblExpiringSOLHead = New System.Windows.Forms.Label()
        Me.lblExpiringAgreementsHead = New System.Windows.Forms.Label()
        Me.lblContractsOutHead = New System.Windows.Forms.Label()
        Me.lblMarkedDebtorHead = New System.Windows.Forms.Label()
        Me.lblPossGarnishmentsHead = New System.Windows.Forms.Label()
        Me.lblVerifyAddressesHead = New System.Windows.Forms.Label()
        Me.lblLatePaymentsHead = New System.Windows.Forms.Label()
        Me.lblGarnishmentHead = New System.Windows.Forms.Label()
        Me.lblMarkedCreditorHead = New System.Windows.Forms.Label()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.lstWhoAssigned = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lblAccountStatus = New System.Windows.Forms.Label()
        Me.chkWithOutReviews = New System.Windows.Forms.CheckBox()
        Me.cmdReset1 = New System.Windows.Forms.Button()
        Me.chkFutureReviews = New System.Windows.Forms.CheckBox()
        Me.cmdReset2 = New System.Windows.Forms.Button()
        Me.chkAllPayments = New System.Windows.Forms.CheckBox()
        Me.lblAllPayments = New System.Windows.Forms.Label()
        Me.cmdAllPayments = New System.Windows.Forms.Button()
        Me.lstAllPayments = New System.Windows.Forms.ListBox()
        Me.chkSkip1 = New System.Windows.Forms.CheckBox()
        Me.chkSkip4 = New System.Windows.Forms.CheckBox()
        Me.chkSkip5 = New System.Windows.Forms.CheckBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.chkSkip6 = New System.Windows.Forms.CheckBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.chkSkip7 = New System.Windows.Forms.CheckBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.chkSkip8 = New System.Windows.Forms.CheckBox()
        Me.chkSkip9 = New System.Windows.Forms.CheckBox()
        Me.chkSkip10 = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.chkSeeSolicitations = New System.Windows.Forms.CheckBox()
        Me.chkSeeJudgments = New System.Windows.Forms.CheckBox()
        Me.chkSeeCollections = New System.Windows.Forms.CheckBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.lstContractsTemp = New System.Windows.Forms.ListBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lstMotions = New System.Windows.Forms.ListBox()
        Me.lstMotionsList = New System.Windows.Forms.ListBox()
        Me.lblMotionsHead = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.chkSkip11 = New System.Windows.Forms.CheckBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel15 = New System.Windows.Forms.Panel()
        Me.chkSkip2 = New System.Windows.Forms.CheckBox()
        Me.chkSkip3 = New System.Windows.Forms.CheckBox()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.lstHistory = New System.Windows.Forms.ListBox()
        Me.cmdShowPrintHistory = New System.Windows.Forms.Button()
        Me.cmdAccountBalance = New System.Windows.Forms.Button()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.rdoLowHigh = New System.Windows.Forms.RadioButton()
        Me.rdoHighLow = New System.Windows.Forms.RadioButton()
        Me.lblBreakDown = New System.Windows.Forms.Label()
        Me.chkWages = New System.Windows.Forms.CheckBox()
        Me.chkBank = New System.Windows.Forms.CheckBox()
        Me.chkOther = New System.Windows.Forms.CheckBox()
        Me.cmdShowPayments = New System.Windows.Forms.Button()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.rdoDate = New System.Windows.Forms.RadioButton()
        Me.rdoAmount = New System.Windows.Forms.RadioButton()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.PanelHistory = New System.Windows.Forms.Panel()
        Me.LabelHistory = New System.Windows.Forms.Label()
        Me.PanelAllOthers = New System.Windows.Forms.Panel()
        Me.LabelAllOthers = New System.Windows.Forms.Label()
        Me.PanelMotionsList = New System.Windows.Forms.Panel()
        Me.LabelMotionsList = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel15.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.PanelHistory.SuspendLayout()
        Me.PanelAllOthers.SuspendLayout()
        Me.PanelMotionsList.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdExit.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExit.Location = New System.Drawing.Point(870, 14)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdExit.Size = New System.Drawing.Size(109, 49)
        Me.cmdExit.TabIndex = 1
        Me.cmdExit.Text = "Close"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'lblPrintingHeader
        '
        Me.lblPrintingHeader.AutoSize = True
        Me.lblPrintingHeader.BackColor = System.Drawing.Color.Transparent
        Me.lblPrintingHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPrintingHeader.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrintingHeader.ForeColor = System.Drawing.Color.Red
        Me.lblPrintingHeader.Location = New System.Drawing.Point(12, 20)
        Me.lblPrintingHeader.Name = "lblPrintingHeader"
        Me.lblPrintingHeader.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPrintingHeader.Size = New System.Drawing.Size(153, 16)
        Me.lblPrintingHeader.TabIndex = 678
        Me.lblPrintingHeader.Text = "Batch Letter Printing"
        Me.lblPrintingHeader.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Line01
        '
        Me.Line01.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line01.Location = New System.Drawing.Point(6, 10)
        Me.Line01.Name = "Line01"
        Me.Line01.Size = New System.Drawing.Size(608, 3)
        Me.Line01.TabIndex = 677
        '
        'cmdPrintOtherPaper
        '
        Me.cmdPrintOtherPaper.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrintOtherPaper.Location = New System.Drawing.Point(12, 120)
        Me.cmdPrintOtherPaper.Name = "cmdPrintOtherPaper"
        Me.cmdPrintOtherPaper.Size = New System.Drawing.Size(148, 28)
        Me.cmdPrintOtherPaper.TabIndex = 673
        Me.cmdPrintOtherPaper.TabStop = False
        Me.cmdPrintOtherPaper.Text = "Other Paper"
        Me.cmdPrintOtherPaper.UseVisualStyleBackColor = True
        '
        'cmdPrintPerforatedPaper
        '
        Me.cmdPrintPerforatedPaper.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrintPerforatedPaper.Location = New System.Drawing.Point(12, 92)
        Me.cmdPrintPerforatedPaper.Name = "cmdPrintPerforatedPaper"
        Me.cmdPrintPerforatedPaper.Size = New System.Drawing.Size(148, 28)
        Me.cmdPrintPerforatedPaper.TabIndex = 672
        Me.cmdPrintPerforatedPaper.TabStop = False
        Me.cmdPrintPerforatedPaper.Text = "Perforated Paper"
        Me.cmdPrintPerforatedPaper.UseVisualStyleBackColor = True
        '
        'cmdPrintRegularPaper
        '
        Me.cmdPrintRegularPaper.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrintRegularPaper.Location = New System.Drawing.Point(12, 64)
        Me.cmdPrintRegularPaper.Name = "cmdPrintRegularPaper"
        Me.cmdPrintRegularPaper.Size = New System.Drawing.Size(148, 28)
        Me.cmdPrintRegularPaper.TabIndex = 671
        Me.cmdPrintRegularPaper.TabStop = False
        Me.cmdPrintRegularPaper.Text = "Regular Paper"
        Me.cmdPrintRegularPaper.UseVisualStyleBackColor = True
        '
        'lblWIPHeader
        '
        Me.lblWIPHeader.BackColor = System.Drawing.Color.Transparent
        Me.lblWIPHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblWIPHeader.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWIPHeader.ForeColor = System.Drawing.Color.Red
        Me.lblWIPHeader.Location = New System.Drawing.Point(618, 1)
        Me.lblWIPHeader.Name = "lblWIPHeader"
        Me.lblWIPHeader.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblWIPHeader.Size = New System.Drawing.Size(250, 46)
        Me.lblWIPHeader.TabIndex = 679
        Me.lblWIPHeader.Text = "Daily To Do List"
        Me.lblWIPHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lstReview
        '
        Me.lstReview.BackColor = System.Drawing.SystemColors.Window
        Me.lstReview.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstReview.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstReview.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstReview.ItemHeight = 15
        Me.lstReview.Location = New System.Drawing.Point(12, 432)
        Me.lstReview.Name = "lstReview"
        Me.lstReview.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstReview.Size = New System.Drawing.Size(977, 244)
        Me.lstReview.TabIndex = 680
        Me.lstReview.TabStop = False
        '
        'lblReviewsDue
        '
        Me.lblReviewsDue.BackColor = System.Drawing.SystemColors.Info
        Me.lblReviewsDue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblReviewsDue.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblReviewsDue.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReviewsDue.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblReviewsDue.Location = New System.Drawing.Point(246, 206)
        Me.lblReviewsDue.Name = "lblReviewsDue"
        Me.lblReviewsDue.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblReviewsDue.Size = New System.Drawing.Size(44, 19)
        Me.lblReviewsDue.TabIndex = 1159
        Me.lblReviewsDue.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Line02
        '
        Me.Line02.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line02.Location = New System.Drawing.Point(5, 10)
        Me.Line02.Name = "Line02"
        Me.Line02.Size = New System.Drawing.Size(3, 687)
        Me.Line02.TabIndex = 1161
        '
        'Line08
        '
        Me.Line08.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line08.Location = New System.Drawing.Point(5, 425)
        Me.Line08.Name = "Line08"
        Me.Line08.Size = New System.Drawing.Size(989, 3)
        Me.Line08.TabIndex = 1162
        '
        'Line12
        '
        Me.Line12.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line12.Location = New System.Drawing.Point(5, 696)
        Me.Line12.Name = "Line12"
        Me.Line12.Size = New System.Drawing.Size(989, 3)
        Me.Line12.TabIndex = 1163
        '
        'lstGarnishment
        '
        Me.lstGarnishment.BackColor = System.Drawing.SystemColors.Window
        Me.lstGarnishment.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstGarnishment.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstGarnishment.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstGarnishment.ItemHeight = 15
        Me.lstGarnishment.Location = New System.Drawing.Point(12, 432)
        Me.lstGarnishment.Name = "lstGarnishment"
        Me.lstGarnishment.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstGarnishment.Size = New System.Drawing.Size(977, 244)
        Me.lstGarnishment.TabIndex = 1166
        Me.lstGarnishment.TabStop = False
        Me.lstGarnishment.Visible = False
        '
        'Line07
        '
        Me.Line07.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line07.Location = New System.Drawing.Point(5, 278)
        Me.Line07.Name = "Line07"
        Me.Line07.Size = New System.Drawing.Size(481, 2)
        Me.Line07.TabIndex = 1167
        '
        'Line13
        '
        Me.Line13.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line13.Location = New System.Drawing.Point(612, 10)
        Me.Line13.Name = "Line13"
        Me.Line13.Size = New System.Drawing.Size(3, 227)
        Me.Line13.TabIndex = 1168
        '
        'Line03
        '
        Me.Line03.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line03.Location = New System.Drawing.Point(283, 10)
        Me.Line03.Name = "Line03"
        Me.Line03.Size = New System.Drawing.Size(3, 143)
        Me.Line03.TabIndex = 1169
        '
        'lblHeader
        '
        Me.lblHeader.BackColor = System.Drawing.Color.Transparent
        Me.lblHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.ForeColor = System.Drawing.Color.Red
        Me.lblHeader.Location = New System.Drawing.Point(11, 374)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(975, 24)
        Me.lblHeader.TabIndex = 1182
        Me.lblHeader.Text = "Reviews Due"
        Me.lblHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdVerifyAddresses
        '
        Me.cmdVerifyAddresses.BackColor = System.Drawing.SystemColors.Control
        Me.cmdVerifyAddresses.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdVerifyAddresses.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdVerifyAddresses.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdVerifyAddresses.Location = New System.Drawing.Point(789, 161)
        Me.cmdVerifyAddresses.Name = "cmdVerifyAddresses"
        Me.cmdVerifyAddresses.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdVerifyAddresses.Size = New System.Drawing.Size(150, 30)
        Me.cmdVerifyAddresses.TabIndex = 1233
        Me.cmdVerifyAddresses.TabStop = False
        Me.cmdVerifyAddresses.Text = "Verify Addresses Due"
        Me.cmdVerifyAddresses.UseVisualStyleBackColor = True
        Me.cmdVerifyAddresses.Visible = False
        '
        'cmdGetReview
        '
        Me.cmdGetReview.BackColor = System.Drawing.SystemColors.Control
        Me.cmdGetReview.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdGetReview.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGetReview.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdGetReview.Location = New System.Drawing.Point(295, 201)
        Me.cmdGetReview.Name = "cmdGetReview"
        Me.cmdGetReview.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdGetReview.Size = New System.Drawing.Size(130, 30)
        Me.cmdGetReview.TabIndex = 1201
        Me.cmdGetReview.TabStop = False
        Me.cmdGetReview.Text = "Reviews Due"
        Me.cmdGetReview.UseVisualStyleBackColor = True
        '
        'Line06
        '
        Me.Line06.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line06.Location = New System.Drawing.Point(5, 236)
        Me.Line06.Name = "Line06"
        Me.Line06.Size = New System.Drawing.Size(989, 2)
        Me.Line06.TabIndex = 1202
        '
        'cmdGarnishments
        '
        Me.cmdGarnishments.BackColor = System.Drawing.SystemColors.Control
        Me.cmdGarnishments.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdGarnishments.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGarnishments.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdGarnishments.Location = New System.Drawing.Point(60, 285)
        Me.cmdGarnishments.Name = "cmdGarnishments"
        Me.cmdGarnishments.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdGarnishments.Size = New System.Drawing.Size(136, 30)
        Me.cmdGarnishments.TabIndex = 1205
        Me.cmdGarnishments.TabStop = False
        Me.cmdGarnishments.Text = "Garnishments"
        Me.cmdGarnishments.UseVisualStyleBackColor = True
        '
        'lblActiveGarnishments
        '
        Me.lblActiveGarnishments.BackColor = System.Drawing.SystemColors.Info
        Me.lblActiveGarnishments.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblActiveGarnishments.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblActiveGarnishments.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblActiveGarnishments.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblActiveGarnishments.Location = New System.Drawing.Point(11, 290)
        Me.lblActiveGarnishments.Name = "lblActiveGarnishments"
        Me.lblActiveGarnishments.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblActiveGarnishments.Size = New System.Drawing.Size(44, 19)
        Me.lblActiveGarnishments.TabIndex = 1203
        Me.lblActiveGarnishments.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdPossGarnishments
        '
        Me.cmdPossGarnishments.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPossGarnishments.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPossGarnishments.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPossGarnishments.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPossGarnishments.Location = New System.Drawing.Point(295, 285)
        Me.cmdPossGarnishments.Name = "cmdPossGarnishments"
        Me.cmdPossGarnishments.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPossGarnishments.Size = New System.Drawing.Size(136, 30)
        Me.cmdPossGarnishments.TabIndex = 1213
        Me.cmdPossGarnishments.TabStop = False
        Me.cmdPossGarnishments.Text = "Poss Garnishments"
        Me.cmdPossGarnishments.UseVisualStyleBackColor = True
        '
        'lblPossGarnishments
        '
        Me.lblPossGarnishments.BackColor = System.Drawing.SystemColors.Info
        Me.lblPossGarnishments.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPossGarnishments.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPossGarnishments.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPossGarnishments.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPossGarnishments.Location = New System.Drawing.Point(246, 290)
        Me.lblPossGarnishments.Name = "lblPossGarnishments"
        Me.lblPossGarnishments.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPossGarnishments.Size = New System.Drawing.Size(44, 19)
        Me.lblPossGarnishments.TabIndex = 1211
        Me.lblPossGarnishments.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Line05
        '
        Me.Line05.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line05.Location = New System.Drawing.Point(5, 194)
        Me.Line05.Name = "Line05"
        Me.Line05.Size = New System.Drawing.Size(609, 2)
        Me.Line05.TabIndex = 1221
        '
        'cmdLatePayments
        '
        Me.cmdLatePayments.BackColor = System.Drawing.SystemColors.Control
        Me.cmdLatePayments.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdLatePayments.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLatePayments.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdLatePayments.Location = New System.Drawing.Point(295, 243)
        Me.cmdLatePayments.Name = "cmdLatePayments"
        Me.cmdLatePayments.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdLatePayments.Size = New System.Drawing.Size(100, 30)
        Me.cmdLatePayments.TabIndex = 1224
        Me.cmdLatePayments.TabStop = False
        Me.cmdLatePayments.Text = "Late Payments"
        Me.cmdLatePayments.UseVisualStyleBackColor = True
        '
        'lblLatePayments
        '
        Me.lblLatePayments.BackColor = System.Drawing.SystemColors.Info
        Me.lblLatePayments.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLatePayments.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLatePayments.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLatePayments.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLatePayments.Location = New System.Drawing.Point(246, 248)
        Me.lblLatePayments.Name = "lblLatePayments"
        Me.lblLatePayments.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLatePayments.Size = New System.Drawing.Size(44, 19)
        Me.lblLatePayments.TabIndex = 1222
        Me.lblLatePayments.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lstPossGarnishments
        '
        Me.lstPossGarnishments.BackColor = System.Drawing.SystemColors.Window
        Me.lstPossGarnishments.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstPossGarnishments.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstPossGarnishments.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstPossGarnishments.ItemHeight = 15
        Me.lstPossGarnishments.Location = New System.Drawing.Point(12, 432)
        Me.lstPossGarnishments.Name = "lstPossGarnishments"
        Me.lstPossGarnishments.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstPossGarnishments.Size = New System.Drawing.Size(977, 244)
        Me.lstPossGarnishments.Sorted = True
        Me.lstPossGarnishments.TabIndex = 1225
        Me.lstPossGarnishments.TabStop = False
        Me.lstPossGarnishments.Visible = False
        '
        'lstLatePayments
        '
        Me.lstLatePayments.BackColor = System.Drawing.SystemColors.Window
        Me.lstLatePayments.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstLatePayments.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstLatePayments.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstLatePayments.ItemHeight = 15
        Me.lstLatePayments.Location = New System.Drawing.Point(12, 432)
        Me.lstLatePayments.Name = "lstLatePayments"
        Me.lstLatePayments.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstLatePayments.Size = New System.Drawing.Size(977, 244)
        Me.lstLatePayments.Sorted = True
        Me.lstLatePayments.TabIndex = 1226
        Me.lstLatePayments.TabStop = False
        Me.lstLatePayments.Visible = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label1.Location = New System.Drawing.Point(5, 151)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(989, 3)
        Me.Label1.TabIndex = 1230
        '
        'lblVerifyAddresses1
        '
        Me.lblVerifyAddresses1.BackColor = System.Drawing.SystemColors.Info
        Me.lblVerifyAddresses1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblVerifyAddresses1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerifyAddresses1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVerifyAddresses1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVerifyAddresses1.Location = New System.Drawing.Point(919, 206)
        Me.lblVerifyAddresses1.Name = "lblVerifyAddresses1"
        Me.lblVerifyAddresses1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerifyAddresses1.Size = New System.Drawing.Size(60, 19)
        Me.lblVerifyAddresses1.TabIndex = 1231
        Me.lblVerifyAddresses1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblVerifyAddresses1.Visible = False
        '
        'lstVerifyAddresses
        '
        Me.lstVerifyAddresses.BackColor = System.Drawing.SystemColors.Window
        Me.lstVerifyAddresses.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstVerifyAddresses.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstVerifyAddresses.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstVerifyAddresses.ItemHeight = 15
        Me.lstVerifyAddresses.Location = New System.Drawing.Point(12, 432)
        Me.lstVerifyAddresses.Name = "lstVerifyAddresses"
        Me.lstVerifyAddresses.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstVerifyAddresses.Size = New System.Drawing.Size(977, 244)
        Me.lstVerifyAddresses.Sorted = True
        Me.lstVerifyAddresses.TabIndex = 1234
        Me.lstVerifyAddresses.TabStop = False
        Me.lstVerifyAddresses.Visible = False
        '
        'lblNeedToPrint
        '
        Me.lblNeedToPrint.BackColor = System.Drawing.SystemColors.Info
        Me.lblNeedToPrint.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNeedToPrint.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNeedToPrint.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNeedToPrint.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNeedToPrint.Location = New System.Drawing.Point(170, 18)
        Me.lblNeedToPrint.Name = "lblNeedToPrint"
        Me.lblNeedToPrint.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNeedToPrint.Size = New System.Drawing.Size(40, 19)
        Me.lblNeedToPrint.TabIndex = 1498
        Me.lblNeedToPrint.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label2.Location = New System.Drawing.Point(5, 366)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(989, 3)
        Me.Label2.TabIndex = 1499
        '
        'cmdExpiringSOL
        '
        Me.cmdExpiringSOL.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExpiringSOL.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdExpiringSOL.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExpiringSOL.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExpiringSOL.Location = New System.Drawing.Point(60, 201)
        Me.cmdExpiringSOL.Name = "cmdExpiringSOL"
        Me.cmdExpiringSOL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdExpiringSOL.Size = New System.Drawing.Size(136, 30)
        Me.cmdExpiringSOL.TabIndex = 1502
        Me.cmdExpiringSOL.TabStop = False
        Me.cmdExpiringSOL.Text = "Expiring SOL"
        Me.cmdExpiringSOL.UseVisualStyleBackColor = True
        '
        'lblSOLDue
        '
        Me.lblSOLDue.BackColor = System.Drawing.SystemColors.Info
        Me.lblSOLDue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSOLDue.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSOLDue.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSOLDue.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSOLDue.Location = New System.Drawing.Point(11, 201)
        Me.lblSOLDue.Name = "lblSOLDue"
        Me.lblSOLDue.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSOLDue.Size = New System.Drawing.Size(44, 19)
        Me.lblSOLDue.TabIndex = 1500
        Me.lblSOLDue.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdExpiringAgreements
        '
        Me.cmdExpiringAgreements.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExpiringAgreements.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdExpiringAgreements.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExpiringAgreements.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExpiringAgreements.Location = New System.Drawing.Point(60, 243)
        Me.cmdExpiringAgreements.Name = "cmdExpiringAgreements"
        Me.cmdExpiringAgreements.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdExpiringAgreements.Size = New System.Drawing.Size(136, 30)
        Me.cmdExpiringAgreements.TabIndex = 1505
        Me.cmdExpiringAgreements.TabStop = False
        Me.cmdExpiringAgreements.Text = "Expiring Agreements"
        Me.cmdExpiringAgreements.UseVisualStyleBackColor = True
        '
        'lblAgreementsDue
        '
        Me.lblAgreementsDue.BackColor = System.Drawing.SystemColors.Info
        Me.lblAgreementsDue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAgreementsDue.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAgreementsDue.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAgreementsDue.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAgreementsDue.Location = New System.Drawing.Point(11, 248)
        Me.lblAgreementsDue.Name = "lblAgreementsDue"
        Me.lblAgreementsDue.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAgreementsDue.Size = New System.Drawing.Size(44, 19)
        Me.lblAgreementsDue.TabIndex = 1503
        Me.lblAgreementsDue.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lstExpiringSOL
        '
        Me.lstExpiringSOL.BackColor = System.Drawing.SystemColors.Window
        Me.lstExpiringSOL.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstExpiringSOL.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstExpiringSOL.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstExpiringSOL.ItemHeight = 15
        Me.lstExpiringSOL.Location = New System.Drawing.Point(12, 432)
        Me.lstExpiringSOL.Name = "lstExpiringSOL"
        Me.lstExpiringSOL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstExpiringSOL.Size = New System.Drawing.Size(977, 244)
        Me.lstExpiringSOL.TabIndex = 1506
        Me.lstExpiringSOL.TabStop = False
        Me.lstExpiringSOL.Visible = False
        '
        'lstExpiringAgreements
        '
        Me.lstExpiringAgreements.BackColor = System.Drawing.SystemColors.Window
        Me.lstExpiringAgreements.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstExpiringAgreements.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstExpiringAgreements.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstExpiringAgreements.ItemHeight = 15
        Me.lstExpiringAgreements.Location = New System.Drawing.Point(12, 432)
        Me.lstExpiringAgreements.Name = "lstExpiringAgreements"
        Me.lstExpiringAgreements.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstExpiringAgreements.Size = New System.Drawing.Size(977, 244)
        Me.lstExpiringAgreements.TabIndex = 1507
        Me.lstExpiringAgreements.TabStop = False
        Me.lstExpiringAgreements.Visible = False
        '
        'cmdContractsOut
        '
        Me.cmdContractsOut.BackColor = System.Drawing.SystemColors.Control
        Me.cmdContractsOut.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdContractsOut.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdContractsOut.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdContractsOut.Location = New System.Drawing.Point(60, 159)
        Me.cmdContractsOut.Name = "cmdContractsOut"
        Me.cmdContractsOut.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdContractsOut.Size = New System.Drawing.Size(136, 30)
        Me.cmdContractsOut.TabIndex = 1512
        Me.cmdContractsOut.TabStop = False
        Me.cmdContractsOut.Text = "Contracts Out"
        Me.cmdContractsOut.UseVisualStyleBackColor = True
        '
        'lblContractsOut
        '
        Me.lblContractsOut.BackColor = System.Drawing.SystemColors.Info
        Me.lblContractsOut.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblContractsOut.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblContractsOut.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContractsOut.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblContractsOut.Location = New System.Drawing.Point(11, 164)
        Me.lblContractsOut.Name = "lblContractsOut"
        Me.lblContractsOut.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblContractsOut.Size = New System.Drawing.Size(44, 19)
        Me.lblContractsOut.TabIndex = 1510
        Me.lblContractsOut.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lstContractsOut
        '
        Me.lstContractsOut.BackColor = System.Drawing.SystemColors.Window
        Me.lstContractsOut.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstContractsOut.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstContractsOut.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstContractsOut.ItemHeight = 15
        Me.lstContractsOut.Location = New System.Drawing.Point(12, 432)
        Me.lstContractsOut.Name = "lstContractsOut"
        Me.lstContractsOut.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstContractsOut.Size = New System.Drawing.Size(977, 259)
        Me.lstContractsOut.TabIndex = 1513
        Me.lstContractsOut.TabStop = False
        Me.lstContractsOut.Visible = False
        '
        'chkVerifyLeave
        '
        Me.chkVerifyLeave.BackColor = System.Drawing.Color.Transparent
        Me.chkVerifyLeave.Enabled = False
        Me.chkVerifyLeave.Location = New System.Drawing.Point(626, 156)
        Me.chkVerifyLeave.Name = "chkVerifyLeave"
        Me.chkVerifyLeave.Size = New System.Drawing.Size(115, 40)
        Me.chkVerifyLeave.TabIndex = 1517
        Me.chkVerifyLeave.Text = "Update Address Dates on Close"
        Me.chkVerifyLeave.UseVisualStyleBackColor = False
        Me.chkVerifyLeave.Visible = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label4.Location = New System.Drawing.Point(208, 64)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(1, 79)
        Me.Label4.TabIndex = 1518
        '
        'cmdPrintE
        '
        Me.cmdPrintE.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrintE.Location = New System.Drawing.Point(210, 63)
        Me.cmdPrintE.Name = "cmdPrintE"
        Me.cmdPrintE.Size = New System.Drawing.Size(71, 41)
        Me.cmdPrintE.TabIndex = 1519
        Me.cmdPrintE.TabStop = False
        Me.cmdPrintE.Text = "Print Envelopes"
        Me.cmdPrintE.UseVisualStyleBackColor = True
        '
        'cmdPrintL
        '
        Me.cmdPrintL.Font = New System.Drawing.Font("Arial", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrintL.Location = New System.Drawing.Point(210, 106)
        Me.cmdPrintL.Name = "cmdPrintL"
        Me.cmdPrintL.Size = New System.Drawing.Size(71, 41)
        Me.cmdPrintL.TabIndex = 1520
        Me.cmdPrintL.TabStop = False
        Me.cmdPrintL.Text = "Print Labels"
        Me.cmdPrintL.UseVisualStyleBackColor = True
        '
        'lblRegularPaper
        '
        Me.lblRegularPaper.BackColor = System.Drawing.SystemColors.Info
        Me.lblRegularPaper.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRegularPaper.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRegularPaper.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRegularPaper.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRegularPaper.Location = New System.Drawing.Point(163, 68)
        Me.lblRegularPaper.Name = "lblRegularPaper"
        Me.lblRegularPaper.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRegularPaper.Size = New System.Drawing.Size(40, 19)
        Me.lblRegularPaper.TabIndex = 1521
        Me.lblRegularPaper.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPerforatedPaper
        '
        Me.lblPerforatedPaper.BackColor = System.Drawing.SystemColors.Info
        Me.lblPerforatedPaper.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPerforatedPaper.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPerforatedPaper.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPerforatedPaper.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPerforatedPaper.Location = New System.Drawing.Point(163, 96)
        Me.lblPerforatedPaper.Name = "lblPerforatedPaper"
        Me.lblPerforatedPaper.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPerforatedPaper.Size = New System.Drawing.Size(40, 19)
        Me.lblPerforatedPaper.TabIndex = 1522
        Me.lblPerforatedPaper.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOtherPaper
        '
        Me.lblOtherPaper.BackColor = System.Drawing.SystemColors.Info
        Me.lblOtherPaper.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOtherPaper.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOtherPaper.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOtherPaper.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOtherPaper.Location = New System.Drawing.Point(163, 124)
        Me.lblOtherPaper.Name = "lblOtherPaper"
        Me.lblOtherPaper.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOtherPaper.Size = New System.Drawing.Size(40, 19)
        Me.lblOtherPaper.TabIndex = 1523
        Me.lblOtherPaper.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblWIPDue
        '
        Me.lblWIPDue.BackColor = System.Drawing.SystemColors.Info
        Me.lblWIPDue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblWIPDue.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWIPDue.Location = New System.Drawing.Point(246, 164)
        Me.lblWIPDue.Name = "lblWIPDue"
        Me.lblWIPDue.Size = New System.Drawing.Size(44, 19)
        Me.lblWIPDue.TabIndex = 1526
        Me.lblWIPDue.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lstWIP
        '
        Me.lstWIP.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstWIP.FormattingEnabled = True
        Me.lstWIP.ItemHeight = 15
        Me.lstWIP.Location = New System.Drawing.Point(12, 432)
        Me.lstWIP.Name = "lstWIP"
        Me.lstWIP.Size = New System.Drawing.Size(977, 244)
        Me.lstWIP.TabIndex = 1524
        Me.lstWIP.TabStop = False
        Me.lstWIP.Visible = False
        '
        'cmdWIP
        '
        Me.cmdWIP.BackColor = System.Drawing.SystemColors.Control
        Me.cmdWIP.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdWIP.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdWIP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdWIP.Location = New System.Drawing.Point(295, 159)
        Me.cmdWIP.Name = "cmdWIP"
        Me.cmdWIP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdWIP.Size = New System.Drawing.Size(130, 30)
        Me.cmdWIP.TabIndex = 1527
        Me.cmdWIP.TabStop = False
        Me.cmdWIP.Text = "Last Date Worked"
        Me.cmdWIP.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.cmdCancel)
        Me.Panel2.Controls.Add(Me.ProgressBar2)
        Me.Panel2.Controls.Add(Me.Label578)
        Me.Panel2.Location = New System.Drawing.Point(237, 301)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(538, 100)
        Me.Panel2.TabIndex = 1529
        Me.Panel2.Visible = False
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(433, 8)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(90, 35)
        Me.cmdCancel.TabIndex = 80
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'ProgressBar2
        '
        Me.ProgressBar2.Location = New System.Drawing.Point(3, 61)
        Me.ProgressBar2.MarqueeAnimationSpeed = 1
        Me.ProgressBar2.Maximum = 1
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(527, 23)
        Me.ProgressBar2.Step = 1
        Me.ProgressBar2.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar2.TabIndex = 79
        '
        'Label578
        '
        Me.Label578.AutoSize = True
        Me.Label578.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label578.Location = New System.Drawing.Point(3, 21)
        Me.Label578.Name = "Label578"
        Me.Label578.Size = New System.Drawing.Size(402, 20)
        Me.Label578.TabIndex = 78
        Me.Label578.Text = "This can take a few minutes. Please be patient ..."
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.cmdCancel1)
        Me.Panel3.Controls.Add(Me.ProgressBar1)
        Me.Panel3.Controls.Add(Me.Label57)
        Me.Panel3.Location = New System.Drawing.Point(314, 293)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(382, 80)
        Me.Panel3.TabIndex = 1530
        Me.Panel3.Visible = False
        '
        'cmdCancel1
        '
        Me.cmdCancel1.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel1.Location = New System.Drawing.Point(305, 6)
        Me.cmdCancel1.Name = "cmdCancel1"
        Me.cmdCancel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel1.Size = New System.Drawing.Size(67, 29)
        Me.cmdCancel1.TabIndex = 81
        Me.cmdCancel1.Text = "Cancel"
        Me.cmdCancel1.UseVisualStyleBackColor = True
        '
        'ProgressBar1
        '
        Me.ProgressBar1.BackColor = System.Drawing.Color.SpringGreen
        Me.ProgressBar1.Location = New System.Drawing.Point(3, 41)
        Me.ProgressBar1.MarqueeAnimationSpeed = 1
        Me.ProgressBar1.Maximum = 1
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(370, 23)
        Me.ProgressBar1.Step = 1
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 79
        '
        'Label57
        '
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(3, 7)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(287, 28)
        Me.Label57.TabIndex = 78
        Me.Label57.Text = "Loading . . .  Please be patient . . ."
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkAdmin
        '
        Me.chkAdmin.AutoSize = True
        Me.chkAdmin.BackColor = System.Drawing.Color.Transparent
        Me.chkAdmin.Enabled = False
        Me.chkAdmin.Location = New System.Drawing.Point(692, 75)
        Me.chkAdmin.Name = "chkAdmin"
        Me.chkAdmin.Size = New System.Drawing.Size(88, 17)
        Me.chkAdmin.TabIndex = 1531
        Me.chkAdmin.Text = "See all Users"
        Me.chkAdmin.UseVisualStyleBackColor = False
        Me.chkAdmin.Visible = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label6.Location = New System.Drawing.Point(992, 151)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(3, 548)
        Me.Label6.TabIndex = 1532
        '
        'cmdReset
        '
        Me.cmdReset.BackColor = System.Drawing.SystemColors.Control
        Me.cmdReset.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdReset.Enabled = False
        Me.cmdReset.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdReset.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdReset.Location = New System.Drawing.Point(619, 75)
        Me.cmdReset.Name = "cmdReset"
        Me.cmdReset.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdReset.Size = New System.Drawing.Size(70, 28)
        Me.cmdReset.TabIndex = 1533
        Me.cmdReset.Text = "Refresh"
        Me.cmdReset.UseVisualStyleBackColor = True
        '
        'chkDefault
        '
        Me.chkDefault.AutoSize = True
        Me.chkDefault.BackColor = System.Drawing.Color.Transparent
        Me.chkDefault.Enabled = False
        Me.chkDefault.Location = New System.Drawing.Point(682, 55)
        Me.chkDefault.Name = "chkDefault"
        Me.chkDefault.Size = New System.Drawing.Size(162, 17)
        Me.chkDefault.TabIndex = 1534
        Me.chkDefault.Text = "Set 'See all Users' as Default"
        Me.chkDefault.UseVisualStyleBackColor = False
        Me.chkDefault.Visible = False
        '
        'cmdGetData
        '
        Me.cmdGetData.BackColor = System.Drawing.SystemColors.Control
        Me.cmdGetData.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdGetData.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGetData.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdGetData.Location = New System.Drawing.Point(624, 197)
        Me.cmdGetData.Name = "cmdGetData"
        Me.cmdGetData.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdGetData.Size = New System.Drawing.Size(220, 30)
        Me.cmdGetData.TabIndex = 1535
        Me.cmdGetData.TabStop = False
        Me.cmdGetData.Text = "Get Merge Data For Verify Letters"
        Me.cmdGetData.UseVisualStyleBackColor = True
        Me.cmdGetData.Visible = False
        '
        'txtPopChange
        '
        Me.txtPopChange.Location = New System.Drawing.Point(834, 29)
        Me.txtPopChange.Name = "txtPopChange"
        Me.txtPopChange.Size = New System.Drawing.Size(25, 20)
        Me.txtPopChange.TabIndex = 1536
        Me.txtPopChange.Visible = False
        '
        'chkSeeIndy
        '
        Me.chkSeeIndy.AutoSize = True
        Me.chkSeeIndy.BackColor = System.Drawing.Color.Transparent
        Me.chkSeeIndy.Enabled = False
        Me.chkSeeIndy.Location = New System.Drawing.Point(692, 95)
        Me.chkSeeIndy.Name = "chkSeeIndy"
        Me.chkSeeIndy.Size = New System.Drawing.Size(157, 17)
        Me.chkSeeIndy.TabIndex = 1537
        Me.chkSeeIndy.Text = "See Independent Collectors"
        Me.chkSeeIndy.UseVisualStyleBackColor = False
        Me.chkSeeIndy.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(12, 45)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(240, 14)
        Me.Label10.TabIndex = 1539
        Me.Label10.Text = "You must print envelopes prior to printing letters."
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Cyan
        Me.Panel1.Controls.Add(Me.LinkLabel1)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.lstDB)
        Me.Panel1.Location = New System.Drawing.Point(304, 267)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(400, 159)
        Me.Panel1.TabIndex = 1543
        Me.Panel1.Visible = False
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(334, 11)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(50, 16)
        Me.LinkLabel1.TabIndex = 183
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Cancel"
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
        Me.lstDB.Size = New System.Drawing.Size(338, 60)
        Me.lstDB.TabIndex = 137
        Me.lstDB.TabStop = False
        '
        'cmdMarkAllDebtors
        '
        Me.cmdMarkAllDebtors.BackColor = System.Drawing.SystemColors.Control
        Me.cmdMarkAllDebtors.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdMarkAllDebtors.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMarkAllDebtors.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdMarkAllDebtors.Location = New System.Drawing.Point(619, 42)
        Me.cmdMarkAllDebtors.Name = "cmdMarkAllDebtors"
        Me.cmdMarkAllDebtors.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdMarkAllDebtors.Size = New System.Drawing.Size(119, 30)
        Me.cmdMarkAllDebtors.TabIndex = 1544
        Me.cmdMarkAllDebtors.TabStop = False
        Me.cmdMarkAllDebtors.Text = "Mark All Debtors"
        Me.cmdMarkAllDebtors.UseVisualStyleBackColor = True
        Me.cmdMarkAllDebtors.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(623, 22)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(190, 16)
        Me.Label12.TabIndex = 1545
        Me.Label12.Text = "Step 1 of 4      Record 1  of  1"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label12.Visible = False
        '
        'cboAccountStatus
        '
        Me.cboAccountStatus.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboAccountStatus.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAccountStatus.FormattingEnabled = True
        Me.cboAccountStatus.Location = New System.Drawing.Point(292, 124)
        Me.cboAccountStatus.MaxDropDownItems = 15
        Me.cboAccountStatus.Name = "cboAccountStatus"
        Me.cboAccountStatus.Size = New System.Drawing.Size(258, 24)
        Me.cboAccountStatus.Sorted = True
        Me.cboAccountStatus.TabIndex = 1550
        Me.cboAccountStatus.TabStop = False
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label5.Location = New System.Drawing.Point(242, 320)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(244, 2)
        Me.Label5.TabIndex = 1551
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label13.Location = New System.Drawing.Point(241, 151)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(3, 216)
        Me.Label13.TabIndex = 1552
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label14.Location = New System.Drawing.Point(484, 236)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(3, 131)
        Me.Label14.TabIndex = 1553
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(292, 106)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(111, 14)
        Me.Label7.TabIndex = 1554
        Me.Label7.Text = "Other Account Status"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmdReviewReset
        '
        Me.cmdReviewReset.BackColor = System.Drawing.SystemColors.Control
        Me.cmdReviewReset.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdReviewReset.Font = New System.Drawing.Font("Arial", 7.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdReviewReset.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdReviewReset.Location = New System.Drawing.Point(554, 121)
        Me.cmdReviewReset.Name = "cmdReviewReset"
        Me.cmdReviewReset.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdReviewReset.Size = New System.Drawing.Size(54, 28)
        Me.cmdReviewReset.TabIndex = 1556
        Me.cmdReviewReset.TabStop = False
        Me.cmdReviewReset.Text = "Refresh"
        Me.cmdReviewReset.UseVisualStyleBackColor = True
        '
        'cmdMarkCancel
        '
        Me.cmdMarkCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdMarkCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdMarkCancel.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMarkCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdMarkCancel.Location = New System.Drawing.Point(768, 42)
        Me.cmdMarkCancel.Name = "cmdMarkCancel"
        Me.cmdMarkCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdMarkCancel.Size = New System.Drawing.Size(86, 30)
        Me.cmdMarkCancel.TabIndex = 1557
        Me.cmdMarkCancel.TabStop = False
        Me.cmdMarkCancel.Text = "Cancel"
        Me.cmdMarkCancel.UseVisualStyleBackColor = True
        Me.cmdMarkCancel.Visible = False
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(568, 105)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(35, 20)
        Me.RichTextBox1.TabIndex = 1558
        Me.RichTextBox1.Text = ""
        Me.RichTextBox1.Visible = False
        '
        'lblWIPHead
        '
        Me.lblWIPHead.BackColor = System.Drawing.Color.Transparent
        Me.lblWIPHead.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblWIPHead.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblWIPHead.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWIPHead.ForeColor = System.Drawing.Color.Black
        Me.lblWIPHead.Location = New System.Drawing.Point(11, 400)
        Me.lblWIPHead.Name = "lblWIPHead"
        Me.lblWIPHead.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblWIPHead.Size = New System.Drawing.Size(977, 23)
        Me.lblWIPHead.TabIndex = 1574
        Me.lblWIPHead.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblWIPHead.Visible = False
        '
        'lblReviewHead
        '
        Me.lblReviewHead.BackColor = System.Drawing.Color.Transparent
        Me.lblReviewHead.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblReviewHead.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblReviewHead.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReviewHead.ForeColor = System.Drawing.Color.Black
        Me.lblReviewHead.Location = New System.Drawing.Point(11, 400)
        Me.lblReviewHead.Name = "lblReviewHead"
        Me.lblReviewHead.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblReviewHead.Size = New System.Drawing.Size(977, 23)
        Me.lblReviewHead.TabIndex = 1575
        Me.lblReviewHead.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblExpiringSOLHead
        '
        Me.lblExpiringSOLHead.BackColor = System.Drawing.Color.Transparent
        Me.lblExpiringSOLHead.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblExpiringSOLHead.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblExpiringSOLHead.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExpiringSOLHead.ForeColor = System.Drawing.Color.Black
        Me.lblExpiringSOLHead.Location = New System.Drawing.Point(11, 400)
        Me.lblExpiringSOLHead.Name = "lblExpiringSOLHead"
        Me.lblExpiringSOLHead.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblExpiringSOLHead.Size = New System.Drawing.Size(977, 23)
        Me.lblExpiringSOLHead.TabIndex = 1576
        Me.lblExpiringSOLHead.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblExpiringSOLHead.Visible = False
        '
        'lblExpiringAgreementsHead
        '
        Me.lblExpiringAgreementsHead.BackColor = System.Drawing.Color.Transparent
        Me.lblExpiringAgreementsHead.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblExpiringAgreementsHead.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblExpiringAgreementsHead.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExpiringAgreementsHead.ForeColor = System.Drawing.Color.Black
        Me.lblExpiringAgreementsHead.Location = New System.Drawing.Point(11, 400)
        Me.lblExpiringAgreementsHead.Name = "lblExpiringAgreementsHead"
        Me.lblExpiringAgreementsHead.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblExpiringAgreementsHead.Size = New System.Drawing.Size(977, 23)
        Me.lblExpiringAgreementsHead.TabIndex = 1577
        Me.lblExpiringAgreementsHead.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblExpiringAgreementsHead.Visible = False
        '
        'lblContractsOutHead
        '
        Me.lblContractsOutHead.BackColor = System.Drawing.Color.Transparent
        Me.lblContractsOutHead.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblContractsOutHead.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblContractsOutHead.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContractsOutHead.ForeColor = System.Drawing.Color.Black
        Me.lblContractsOutHead.Location = New System.Drawing.Point(11, 400)
        Me.lblContractsOutHead.Name = "lblContractsOutHead"
        Me.lblContractsOutHead.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblContractsOutHead.Size = New System.Drawing.Size(977, 23)
        Me.lblContractsOutHead.TabIndex = 1578
        Me.lblContractsOutHead.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblContractsOutHead.Visible = False
        '
        'lblMarkedDebtorHead
        '
        Me.lblMarkedDebtorHead.BackColor = System.Drawing.Color.Transparent
        Me.lblMarkedDebtorHead.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMarkedDebtorHead.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMarkedDebtorHead.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMarkedDebtorHead.ForeColor = System.Drawing.Color.Black
        Me.lblMarkedDebtorHead.Location = New System.Drawing.Point(11, 400)
        Me.lblMarkedDebtorHead.Name = "lblMarkedDebtorHead"
        Me.lblMarkedDebtorHead.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMarkedDebtorHead.Size = New System.Drawing.Size(977, 23)
        Me.lblMarkedDebtorHead.TabIndex = 1580
        Me.lblMarkedDebtorHead.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblMarkedDebtorHead.Visible = False
        '
        'lblPossGarnishmentsHead
        '
        Me.lblPossGarnishmentsHead.BackColor = System.Drawing.Color.Transparent
        Me.lblPossGarnishmentsHead.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblPossGarnishmentsHead.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPossGarnishmentsHead.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPossGarnishmentsHead.ForeColor = System.Drawing.Color.Black
        Me.lblPossGarnishmentsHead.Location = New System.Drawing.Point(11, 400)
        Me.lblPossGarnishmentsHead.Name = "lblPossGarnishmentsHead"
        Me.lblPossGarnishmentsHead.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPossGarnishmentsHead.Size = New System.Drawing.Size(977, 23)
        Me.lblPossGarnishmentsHead.TabIndex = 1581
        Me.lblPossGarnishmentsHead.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPossGarnishmentsHead.Visible = False
        '
        'lblVerifyAddressesHead
        '
        Me.lblVerifyAddressesHead.BackColor = System.Drawing.Color.Transparent
        Me.lblVerifyAddressesHead.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblVerifyAddressesHead.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVerifyAddressesHead.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVerifyAddressesHead.ForeColor = System.Drawing.Color.Black
        Me.lblVerifyAddressesHead.Location = New System.Drawing.Point(11, 400)
        Me.lblVerifyAddressesHead.Name = "lblVerifyAddressesHead"
        Me.lblVerifyAddressesHead.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVerifyAddressesHead.Size = New System.Drawing.Size(977, 23)
        Me.lblVerifyAddressesHead.TabIndex = 1583
        Me.lblVerifyAddressesHead.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblVerifyAddressesHead.Visible = False
        '
        'lblLatePaymentsHead
        '
        Me.lblLatePaymentsHead.BackColor = System.Drawing.Color.Transparent
        Me.lblLatePaymentsHead.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblLatePaymentsHead.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLatePaymentsHead.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLatePaymentsHead.ForeColor = System.Drawing.Color.Black
        Me.lblLatePaymentsHead.Location = New System.Drawing.Point(11, 400)
        Me.lblLatePaymentsHead.Name = "lblLatePaymentsHead"
        Me.lblLatePaymentsHead.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLatePaymentsHead.Size = New System.Drawing.Size(977, 23)
        Me.lblLatePaymentsHead.TabIndex = 1584
        Me.lblLatePaymentsHead.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblLatePaymentsHead.Visible = False
        '
        'lblGarnishmentHead
        '
        Me.lblGarnishmentHead.BackColor = System.Drawing.Color.Transparent
        Me.lblGarnishmentHead.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblGarnishmentHead.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblGarnishmentHead.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGarnishmentHead.ForeColor = System.Drawing.Color.Black
        Me.lblGarnishmentHead.Location = New System.Drawing.Point(11, 400)
        Me.lblGarnishmentHead.Name = "lblGarnishmentHead"
        Me.lblGarnishmentHead.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblGarnishmentHead.Size = New System.Drawing.Size(977, 23)
        Me.lblGarnishmentHead.TabIndex = 1585
        Me.lblGarnishmentHead.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblGarnishmentHead.Visible = False
        '
        'lblMarkedCreditorHead
        '
        Me.lblMarkedCreditorHead.BackColor = System.Drawing.Color.Transparent
        Me.lblMarkedCreditorHead.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMarkedCreditorHead.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMarkedCreditorHead.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMarkedCreditorHead.ForeColor = System.Drawing.Color.Black
        Me.lblMarkedCreditorHead.Location = New System.Drawing.Point(11, 400)
        Me.lblMarkedCreditorHead.Name = "lblMarkedCreditorHead"
        Me.lblMarkedCreditorHead.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMarkedCreditorHead.Size = New System.Drawing.Size(977, 23)
        Me.lblMarkedCreditorHead.TabIndex = 1587
        Me.lblMarkedCreditorHead.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblMarkedCreditorHead.Visible = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'lstWhoAssigned
        '
        Me.lstWhoAssigned.BackColor = System.Drawing.SystemColors.Window
        Me.lstWhoAssigned.Enabled = False
        Me.lstWhoAssigned.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstWhoAssigned.FormattingEnabled = True
        Me.lstWhoAssigned.Location = New System.Drawing.Point(621, 118)
        Me.lstWhoAssigned.MaxDropDownItems = 20
        Me.lstWhoAssigned.Name = "lstWhoAssigned"
        Me.lstWhoAssigned.Size = New System.Drawing.Size(150, 24)
        Me.lstWhoAssigned.Sorted = True
        Me.lstWhoAssigned.TabIndex = 1651
        Me.lstWhoAssigned.TabStop = False
        Me.lstWhoAssigned.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(776, 123)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(63, 14)
        Me.Label15.TabIndex = 1652
        Me.Label15.Text = "Select User"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label15.Visible = False
        '
        'lblAccountStatus
        '
        Me.lblAccountStatus.BackColor = System.Drawing.SystemColors.Info
        Me.lblAccountStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAccountStatus.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAccountStatus.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAccountStatus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAccountStatus.Location = New System.Drawing.Point(292, 124)
        Me.lblAccountStatus.Name = "lblAccountStatus"
        Me.lblAccountStatus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAccountStatus.Size = New System.Drawing.Size(234, 22)
        Me.lblAccountStatus.TabIndex = 1653
        Me.lblAccountStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkWithOutReviews
        '
        Me.chkWithOutReviews.AutoSize = True
        Me.chkWithOutReviews.BackColor = System.Drawing.Color.Transparent
        Me.chkWithOutReviews.Checked = True
        Me.chkWithOutReviews.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkWithOutReviews.Location = New System.Drawing.Point(430, 167)
        Me.chkWithOutReviews.Name = "chkWithOutReviews"
        Me.chkWithOutReviews.Size = New System.Drawing.Size(107, 17)
        Me.chkWithOutReviews.TabIndex = 1654
        Me.chkWithOutReviews.Text = "Without Reviews"
        Me.chkWithOutReviews.UseVisualStyleBackColor = False
        '
        'cmdReset1
        '
        Me.cmdReset1.BackColor = System.Drawing.SystemColors.Control
        Me.cmdReset1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdReset1.Enabled = False
        Me.cmdReset1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdReset1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdReset1.Location = New System.Drawing.Point(540, 160)
        Me.cmdReset1.Name = "cmdReset1"
        Me.cmdReset1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdReset1.Size = New System.Drawing.Size(70, 28)
        Me.cmdReset1.TabIndex = 1655
        Me.cmdReset1.Text = "Refresh"
        Me.cmdReset1.UseVisualStyleBackColor = True
        '
        'chkFutureReviews
        '
        Me.chkFutureReviews.AutoSize = True
        Me.chkFutureReviews.BackColor = System.Drawing.Color.Transparent
        Me.chkFutureReviews.Location = New System.Drawing.Point(430, 209)
        Me.chkFutureReviews.Name = "chkFutureReviews"
        Me.chkFutureReviews.Size = New System.Drawing.Size(100, 17)
        Me.chkFutureReviews.TabIndex = 1656
        Me.chkFutureReviews.Text = "Future Reviews"
        Me.chkFutureReviews.UseVisualStyleBackColor = False
        '
        'cmdReset2
        '
        Me.cmdReset2.BackColor = System.Drawing.SystemColors.Control
        Me.cmdReset2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdReset2.Enabled = False
        Me.cmdReset2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdReset2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdReset2.Location = New System.Drawing.Point(540, 202)
        Me.cmdReset2.Name = "cmdReset2"
        Me.cmdReset2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdReset2.Size = New System.Drawing.Size(70, 28)
        Me.cmdReset2.TabIndex = 1657
        Me.cmdReset2.Text = "Refresh"
        Me.cmdReset2.UseVisualStyleBackColor = True
        '
        'chkAllPayments
        '
        Me.chkAllPayments.AutoSize = True
        Me.chkAllPayments.BackColor = System.Drawing.Color.Transparent
        Me.chkAllPayments.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAllPayments.Location = New System.Drawing.Point(398, 241)
        Me.chkAllPayments.Name = "chkAllPayments"
        Me.chkAllPayments.Size = New System.Drawing.Size(81, 14)
        Me.chkAllPayments.TabIndex = 1658
        Me.chkAllPayments.Text = "All Payments"
        Me.chkAllPayments.UseVisualStyleBackColor = False
        '
        'lblAllPayments
        '
        Me.lblAllPayments.BackColor = System.Drawing.SystemColors.Info
        Me.lblAllPayments.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAllPayments.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAllPayments.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAllPayments.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAllPayments.Location = New System.Drawing.Point(246, 248)
        Me.lblAllPayments.Name = "lblAllPayments"
        Me.lblAllPayments.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAllPayments.Size = New System.Drawing.Size(44, 19)
        Me.lblAllPayments.TabIndex = 1659
        Me.lblAllPayments.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdAllPayments
        '
        Me.cmdAllPayments.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAllPayments.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAllPayments.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAllPayments.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAllPayments.Location = New System.Drawing.Point(295, 243)
        Me.cmdAllPayments.Name = "cmdAllPayments"
        Me.cmdAllPayments.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAllPayments.Size = New System.Drawing.Size(100, 30)
        Me.cmdAllPayments.TabIndex = 1660
        Me.cmdAllPayments.TabStop = False
        Me.cmdAllPayments.Text = "All Payments"
        Me.cmdAllPayments.UseVisualStyleBackColor = True
        '
        'lstAllPayments
        '
        Me.lstAllPayments.BackColor = System.Drawing.SystemColors.Window
        Me.lstAllPayments.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstAllPayments.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstAllPayments.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstAllPayments.ItemHeight = 15
        Me.lstAllPayments.Location = New System.Drawing.Point(12, 432)
        Me.lstAllPayments.Name = "lstAllPayments"
        Me.lstAllPayments.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstAllPayments.Size = New System.Drawing.Size(977, 244)
        Me.lstAllPayments.Sorted = True
        Me.lstAllPayments.TabIndex = 1661
        Me.lstAllPayments.TabStop = False
        Me.lstAllPayments.Visible = False
        '
        'chkSkip1
        '
        Me.chkSkip1.AutoSize = True
        Me.chkSkip1.BackColor = System.Drawing.Color.Transparent
        Me.chkSkip1.Location = New System.Drawing.Point(210, 177)
        Me.chkSkip1.Name = "chkSkip1"
        Me.chkSkip1.Size = New System.Drawing.Size(15, 14)
        Me.chkSkip1.TabIndex = 1662
        Me.chkSkip1.UseVisualStyleBackColor = False
        '
        'chkSkip4
        '
        Me.chkSkip4.AutoSize = True
        Me.chkSkip4.BackColor = System.Drawing.Color.Transparent
        Me.chkSkip4.Location = New System.Drawing.Point(210, 219)
        Me.chkSkip4.Name = "chkSkip4"
        Me.chkSkip4.Size = New System.Drawing.Size(15, 14)
        Me.chkSkip4.TabIndex = 1665
        Me.chkSkip4.UseVisualStyleBackColor = False
        '
        'chkSkip5
        '
        Me.chkSkip5.AutoSize = True
        Me.chkSkip5.BackColor = System.Drawing.Color.Transparent
        Me.chkSkip5.Location = New System.Drawing.Point(210, 261)
        Me.chkSkip5.Name = "chkSkip5"
        Me.chkSkip5.Size = New System.Drawing.Size(15, 14)
        Me.chkSkip5.TabIndex = 1666
        Me.chkSkip5.UseVisualStyleBackColor = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(202, 159)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(27, 14)
        Me.Label16.TabIndex = 1667
        Me.Label16.Text = "Skip"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(202, 201)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(27, 14)
        Me.Label19.TabIndex = 1670
        Me.Label19.Text = "Skip"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(202, 243)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(27, 14)
        Me.Label20.TabIndex = 1671
        Me.Label20.Text = "Skip"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(444, 286)
        Me.Label21.Name = "Label21"
        Me.Label21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label21.Size = New System.Drawing.Size(27, 14)
        Me.Label21.TabIndex = 1673
        Me.Label21.Text = "Skip"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'chkSkip6
        '
        Me.chkSkip6.AutoSize = True
        Me.chkSkip6.BackColor = System.Drawing.Color.Transparent
        Me.chkSkip6.Location = New System.Drawing.Point(451, 303)
        Me.chkSkip6.Name = "chkSkip6"
        Me.chkSkip6.Size = New System.Drawing.Size(15, 14)
        Me.chkSkip6.TabIndex = 1672
        Me.chkSkip6.UseVisualStyleBackColor = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(202, 286)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(27, 14)
        Me.Label22.TabIndex = 1675
        Me.Label22.Text = "Skip"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'chkSkip7
        '
        Me.chkSkip7.AutoSize = True
        Me.chkSkip7.BackColor = System.Drawing.Color.Transparent
        Me.chkSkip7.Location = New System.Drawing.Point(210, 303)
        Me.chkSkip7.Name = "chkSkip7"
        Me.chkSkip7.Size = New System.Drawing.Size(15, 14)
        Me.chkSkip7.TabIndex = 1674
        Me.chkSkip7.UseVisualStyleBackColor = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Black
        Me.Label23.Location = New System.Drawing.Point(861, 194)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.Size = New System.Drawing.Size(27, 14)
        Me.Label23.TabIndex = 1677
        Me.Label23.Text = "Skip"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label23.Visible = False
        '
        'chkSkip8
        '
        Me.chkSkip8.AutoSize = True
        Me.chkSkip8.BackColor = System.Drawing.Color.Transparent
        Me.chkSkip8.Location = New System.Drawing.Point(868, 211)
        Me.chkSkip8.Name = "chkSkip8"
        Me.chkSkip8.Size = New System.Drawing.Size(15, 14)
        Me.chkSkip8.TabIndex = 1676
        Me.chkSkip8.UseVisualStyleBackColor = False
        Me.chkSkip8.Visible = False
        '
        'chkSkip9
        '
        Me.chkSkip9.AutoSize = True
        Me.chkSkip9.BackColor = System.Drawing.Color.Transparent
        Me.chkSkip9.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSkip9.Location = New System.Drawing.Point(398, 259)
        Me.chkSkip9.Name = "chkSkip9"
        Me.chkSkip9.Size = New System.Drawing.Size(46, 17)
        Me.chkSkip9.TabIndex = 1678
        Me.chkSkip9.Text = "Skip"
        Me.chkSkip9.UseVisualStyleBackColor = False
        '
        'chkSkip10
        '
        Me.chkSkip10.AutoSize = True
        Me.chkSkip10.BackColor = System.Drawing.Color.Transparent
        Me.chkSkip10.Location = New System.Drawing.Point(230, 19)
        Me.chkSkip10.Name = "chkSkip10"
        Me.chkSkip10.Size = New System.Drawing.Size(47, 17)
        Me.chkSkip10.TabIndex = 1679
        Me.chkSkip10.Text = "Skip"
        Me.chkSkip10.UseVisualStyleBackColor = False
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.chkSeeSolicitations)
        Me.GroupBox3.Controls.Add(Me.chkSeeJudgments)
        Me.GroupBox3.Controls.Add(Me.chkSeeCollections)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox3.Location = New System.Drawing.Point(865, 75)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(130, 66)
        Me.GroupBox3.TabIndex = 1680
        Me.GroupBox3.TabStop = False
        '
        'chkSeeSolicitations
        '
        Me.chkSeeSolicitations.AutoSize = True
        Me.chkSeeSolicitations.BackColor = System.Drawing.Color.Transparent
        Me.chkSeeSolicitations.Location = New System.Drawing.Point(8, 43)
        Me.chkSeeSolicitations.Name = "chkSeeSolicitations"
        Me.chkSeeSolicitations.Size = New System.Drawing.Size(104, 17)
        Me.chkSeeSolicitations.TabIndex = 1534
        Me.chkSeeSolicitations.Text = "See Solicitations"
        Me.chkSeeSolicitations.UseVisualStyleBackColor = False
        '
        'chkSeeJudgments
        '
        Me.chkSeeJudgments.AutoSize = True
        Me.chkSeeJudgments.BackColor = System.Drawing.Color.Transparent
        Me.chkSeeJudgments.Location = New System.Drawing.Point(8, 26)
        Me.chkSeeJudgments.Name = "chkSeeJudgments"
        Me.chkSeeJudgments.Size = New System.Drawing.Size(99, 17)
        Me.chkSeeJudgments.TabIndex = 1533
        Me.chkSeeJudgments.Text = "See Judgments"
        Me.chkSeeJudgments.UseVisualStyleBackColor = False
        '
        'chkSeeCollections
        '
        Me.chkSeeCollections.AutoSize = True
        Me.chkSeeCollections.BackColor = System.Drawing.Color.Transparent
        Me.chkSeeCollections.Location = New System.Drawing.Point(8, 8)
        Me.chkSeeCollections.Name = "chkSeeCollections"
        Me.chkSeeCollections.Size = New System.Drawing.Size(99, 17)
        Me.chkSeeCollections.TabIndex = 1532
        Me.chkSeeCollections.Text = "See Collections"
        Me.chkSeeCollections.UseVisualStyleBackColor = False
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label24.Location = New System.Drawing.Point(0, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(130, 3)
        Me.Label24.TabIndex = 1201
        '
        'lstContractsTemp
        '
        Me.lstContractsTemp.BackColor = System.Drawing.SystemColors.Window
        Me.lstContractsTemp.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstContractsTemp.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstContractsTemp.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstContractsTemp.ItemHeight = 15
        Me.lstContractsTemp.Location = New System.Drawing.Point(19, 160)
        Me.lstContractsTemp.Name = "lstContractsTemp"
        Me.lstContractsTemp.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstContractsTemp.Size = New System.Drawing.Size(75, 4)
        Me.lstContractsTemp.Sorted = True
        Me.lstContractsTemp.TabIndex = 1227
        Me.lstContractsTemp.TabStop = False
        Me.lstContractsTemp.Visible = False
        '
        'Panel4
        '
        Me.Panel4.BackgroundImage = My.Resources.Resources.lgrey016
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Location = New System.Drawing.Point(11, 61)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(270, 86)
        Me.Panel4.TabIndex = 1681
        Me.Panel4.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(6, 36)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(157, 15)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Printing has been locked by"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lstMotions
        '
        Me.lstMotions.BackColor = System.Drawing.SystemColors.Window
        Me.lstMotions.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstMotions.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstMotions.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstMotions.ItemHeight = 15
        Me.lstMotions.Location = New System.Drawing.Point(12, 432)
        Me.lstMotions.Name = "lstMotions"
        Me.lstMotions.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstMotions.Size = New System.Drawing.Size(977, 244)
        Me.lstMotions.TabIndex = 1682
        Me.lstMotions.TabStop = False
        Me.lstMotions.Visible = False
        '
        'lstMotionsList
        '
        Me.lstMotionsList.BackColor = System.Drawing.SystemColors.Window
        Me.lstMotionsList.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstMotionsList.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstMotionsList.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstMotionsList.ItemHeight = 15
        Me.lstMotionsList.Location = New System.Drawing.Point(490, 240)
        Me.lstMotionsList.Name = "lstMotionsList"
        Me.lstMotionsList.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstMotionsList.Size = New System.Drawing.Size(295, 124)
        Me.lstMotionsList.TabIndex = 1687
        Me.lstMotionsList.TabStop = False
        '
        'lblMotionsHead
        '
        Me.lblMotionsHead.BackColor = System.Drawing.Color.Transparent
        Me.lblMotionsHead.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblMotionsHead.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMotionsHead.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMotionsHead.ForeColor = System.Drawing.Color.Black
        Me.lblMotionsHead.Location = New System.Drawing.Point(11, 400)
        Me.lblMotionsHead.Name = "lblMotionsHead"
        Me.lblMotionsHead.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMotionsHead.Size = New System.Drawing.Size(977, 23)
        Me.lblMotionsHead.TabIndex = 1688
        Me.lblMotionsHead.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblMotionsHead.Visible = False
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label27.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(875, 303)
        Me.Label27.Name = "Label27"
        Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label27.Size = New System.Drawing.Size(27, 14)
        Me.Label27.TabIndex = 1690
        Me.Label27.Text = "Skip"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'chkSkip11
        '
        Me.chkSkip11.AutoSize = True
        Me.chkSkip11.BackColor = System.Drawing.Color.Transparent
        Me.chkSkip11.Location = New System.Drawing.Point(883, 321)
        Me.chkSkip11.Name = "chkSkip11"
        Me.chkSkip11.Size = New System.Drawing.Size(15, 14)
        Me.chkSkip11.TabIndex = 1689
        Me.chkSkip11.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(789, 243)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(197, 46)
        Me.Label9.TabIndex = 1691
        Me.Label9.Text = "Court Motions / Actions"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label8.Location = New System.Drawing.Point(283, 99)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(332, 3)
        Me.Label8.TabIndex = 1692
        '
        'Panel15
        '
        Me.Panel15.BackColor = System.Drawing.Color.Cyan
        Me.Panel15.Controls.Add(Me.chkSkip2)
        Me.Panel15.Controls.Add(Me.chkSkip3)
        Me.Panel15.Controls.Add(Me.LinkLabel3)
        Me.Panel15.Controls.Add(Me.Label33)
        Me.Panel15.Controls.Add(Me.lstHistory)
        Me.Panel15.Location = New System.Drawing.Point(5, 10)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(991, 689)
        Me.Panel15.TabIndex = 1693
        Me.Panel15.Visible = False
        '
        'chkSkip2
        '
        Me.chkSkip2.AutoSize = True
        Me.chkSkip2.BackColor = System.Drawing.Color.Transparent
        Me.chkSkip2.Location = New System.Drawing.Point(119, 300)
        Me.chkSkip2.Name = "chkSkip2"
        Me.chkSkip2.Size = New System.Drawing.Size(15, 14)
        Me.chkSkip2.TabIndex = 1667
        Me.chkSkip2.UseVisualStyleBackColor = False
        Me.chkSkip2.Visible = False
        '
        'chkSkip3
        '
        Me.chkSkip3.AutoSize = True
        Me.chkSkip3.BackColor = System.Drawing.Color.Transparent
        Me.chkSkip3.Location = New System.Drawing.Point(74, 300)
        Me.chkSkip3.Name = "chkSkip3"
        Me.chkSkip3.Size = New System.Drawing.Size(15, 14)
        Me.chkSkip3.TabIndex = 1666
        Me.chkSkip3.UseVisualStyleBackColor = False
        Me.chkSkip3.Visible = False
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
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Red
        Me.Label33.Location = New System.Drawing.Point(12, 32)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(960, 47)
        Me.Label33.TabIndex = 182
        Me.Label33.Text = "Print History"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lstHistory
        '
        Me.lstHistory.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstHistory.FormattingEnabled = True
        Me.lstHistory.HorizontalScrollbar = True
        Me.lstHistory.ItemHeight = 14
        Me.lstHistory.Location = New System.Drawing.Point(12, 81)
        Me.lstHistory.Name = "lstHistory"
        Me.lstHistory.Size = New System.Drawing.Size(960, 578)
        Me.lstHistory.TabIndex = 655
        Me.lstHistory.TabStop = False
        '
        'cmdShowPrintHistory
        '
        Me.cmdShowPrintHistory.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdShowPrintHistory.Location = New System.Drawing.Point(290, 14)
        Me.cmdShowPrintHistory.Name = "cmdShowPrintHistory"
        Me.cmdShowPrintHistory.Size = New System.Drawing.Size(130, 28)
        Me.cmdShowPrintHistory.TabIndex = 656
        Me.cmdShowPrintHistory.TabStop = False
        Me.cmdShowPrintHistory.Text = "Show Print History"
        Me.cmdShowPrintHistory.UseVisualStyleBackColor = True
        Me.cmdShowPrintHistory.Visible = False
        '
        'cmdAccountBalance
        '
        Me.cmdAccountBalance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAccountBalance.Location = New System.Drawing.Point(425, 14)
        Me.cmdAccountBalance.Name = "cmdAccountBalance"
        Me.cmdAccountBalance.Size = New System.Drawing.Size(185, 28)
        Me.cmdAccountBalance.TabIndex = 1694
        Me.cmdAccountBalance.TabStop = False
        Me.cmdAccountBalance.Text = "Show Accounts by Balance"
        Me.cmdAccountBalance.UseVisualStyleBackColor = True
        Me.cmdAccountBalance.Visible = False
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.BackgroundImage = My.Resources.Resources.lgrey016
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.rdoLowHigh)
        Me.Panel5.Controls.Add(Me.rdoHighLow)
        Me.Panel5.Location = New System.Drawing.Point(425, 46)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(186, 51)
        Me.Panel5.TabIndex = 1695
        '
        'rdoLowHigh
        '
        Me.rdoLowHigh.AutoSize = True
        Me.rdoLowHigh.Location = New System.Drawing.Point(5, 25)
        Me.rdoLowHigh.Name = "rdoLowHigh"
        Me.rdoLowHigh.Size = New System.Drawing.Size(129, 17)
        Me.rdoLowHigh.TabIndex = 1
        Me.rdoLowHigh.Text = "Low to High Balances"
        Me.rdoLowHigh.UseVisualStyleBackColor = True
        '
        'rdoHighLow
        '
        Me.rdoHighLow.AutoSize = True
        Me.rdoHighLow.Checked = True
        Me.rdoHighLow.Location = New System.Drawing.Point(5, 5)
        Me.rdoHighLow.Name = "rdoHighLow"
        Me.rdoHighLow.Size = New System.Drawing.Size(129, 17)
        Me.rdoHighLow.TabIndex = 0
        Me.rdoHighLow.TabStop = True
        Me.rdoHighLow.Text = "High to Low Balances"
        Me.rdoHighLow.UseVisualStyleBackColor = True
        '
        'lblBreakDown
        '
        Me.lblBreakDown.AutoSize = True
        Me.lblBreakDown.BackColor = System.Drawing.Color.Transparent
        Me.lblBreakDown.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBreakDown.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBreakDown.ForeColor = System.Drawing.Color.Black
        Me.lblBreakDown.Location = New System.Drawing.Point(58, 320)
        Me.lblBreakDown.Name = "lblBreakDown"
        Me.lblBreakDown.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBreakDown.Size = New System.Drawing.Size(143, 14)
        Me.lblBreakDown.TabIndex = 1696
        Me.lblBreakDown.Text = "0 Wages;  0 Banks;  0 Other"
        Me.lblBreakDown.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'chkWages
        '
        Me.chkWages.AutoSize = True
        Me.chkWages.BackColor = System.Drawing.Color.Transparent
        Me.chkWages.Checked = True
        Me.chkWages.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkWages.Location = New System.Drawing.Point(11, 344)
        Me.chkWages.Margin = New System.Windows.Forms.Padding(2)
        Me.chkWages.Name = "chkWages"
        Me.chkWages.Size = New System.Drawing.Size(60, 17)
        Me.chkWages.TabIndex = 1668
        Me.chkWages.Text = "Wages"
        Me.chkWages.UseVisualStyleBackColor = False
        '
        'chkBank
        '
        Me.chkBank.AutoSize = True
        Me.chkBank.BackColor = System.Drawing.Color.Transparent
        Me.chkBank.Checked = True
        Me.chkBank.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkBank.Location = New System.Drawing.Point(95, 344)
        Me.chkBank.Margin = New System.Windows.Forms.Padding(2)
        Me.chkBank.Name = "chkBank"
        Me.chkBank.Size = New System.Drawing.Size(56, 17)
        Me.chkBank.TabIndex = 1697
        Me.chkBank.Text = "Banks"
        Me.chkBank.UseVisualStyleBackColor = False
        '
        'chkOther
        '
        Me.chkOther.AutoSize = True
        Me.chkOther.BackColor = System.Drawing.Color.Transparent
        Me.chkOther.Checked = True
        Me.chkOther.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkOther.Location = New System.Drawing.Point(176, 344)
        Me.chkOther.Margin = New System.Windows.Forms.Padding(2)
        Me.chkOther.Name = "chkOther"
        Me.chkOther.Size = New System.Drawing.Size(52, 17)
        Me.chkOther.TabIndex = 1698
        Me.chkOther.Text = "Other"
        Me.chkOther.UseVisualStyleBackColor = False
        '
        'cmdShowPayments
        '
        Me.cmdShowPayments.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdShowPayments.Location = New System.Drawing.Point(290, 46)
        Me.cmdShowPayments.Name = "cmdShowPayments"
        Me.cmdShowPayments.Size = New System.Drawing.Size(130, 22)
        Me.cmdShowPayments.TabIndex = 1699
        Me.cmdShowPayments.TabStop = False
        Me.cmdShowPayments.Text = "Payments (60 days)"
        Me.cmdShowPayments.UseVisualStyleBackColor = True
        Me.cmdShowPayments.Visible = False
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Transparent
        Me.Panel6.BackgroundImage = My.Resources.Resources.lgrey016
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel6.Controls.Add(Me.rdoDate)
        Me.Panel6.Controls.Add(Me.rdoAmount)
        Me.Panel6.Location = New System.Drawing.Point(290, 71)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(131, 26)
        Me.Panel6.TabIndex = 1700
        '
        'rdoDate
        '
        Me.rdoDate.AutoSize = True
        Me.rdoDate.Location = New System.Drawing.Point(70, 4)
        Me.rdoDate.Name = "rdoDate"
        Me.rdoDate.Size = New System.Drawing.Size(48, 17)
        Me.rdoDate.TabIndex = 1
        Me.rdoDate.Text = "Date"
        Me.rdoDate.UseVisualStyleBackColor = True
        '
        'rdoAmount
        '
        Me.rdoAmount.AutoSize = True
        Me.rdoAmount.Checked = True
        Me.rdoAmount.Location = New System.Drawing.Point(5, 4)
        Me.rdoAmount.Name = "rdoAmount"
        Me.rdoAmount.Size = New System.Drawing.Size(61, 17)
        Me.rdoAmount.TabIndex = 0
        Me.rdoAmount.TabStop = True
        Me.rdoAmount.Text = "Amount"
        Me.rdoAmount.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.PanelHistory)
        Me.Panel7.Controls.Add(Me.PanelAllOthers)
        Me.Panel7.Controls.Add(Me.PanelMotionsList)
        Me.Panel7.Controls.Add(Me.Label17)
        Me.Panel7.Location = New System.Drawing.Point(490, 5)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(214, 53)
        Me.Panel7.TabIndex = 1668
        Me.Panel7.Visible = False
        '
        'PanelHistory
        '
        Me.PanelHistory.Controls.Add(Me.LabelHistory)
        Me.PanelHistory.Location = New System.Drawing.Point(205, 73)
        Me.PanelHistory.Margin = New System.Windows.Forms.Padding(2)
        Me.PanelHistory.Name = "PanelHistory"
        Me.PanelHistory.Size = New System.Drawing.Size(959, 588)
        Me.PanelHistory.TabIndex = 3
        Me.PanelHistory.Visible = False
        '
        'LabelHistory
        '
        Me.LabelHistory.AutoSize = True
        Me.LabelHistory.Font = New System.Drawing.Font("Courier New", 8.25!)
        Me.LabelHistory.Location = New System.Drawing.Point(22, 12)
        Me.LabelHistory.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelHistory.Name = "LabelHistory"
        Me.LabelHistory.Size = New System.Drawing.Size(91, 14)
        Me.LabelHistory.TabIndex = 0
        Me.LabelHistory.Text = "LabelHistory"
        Me.LabelHistory.Visible = False
        '
        'PanelAllOthers
        '
        Me.PanelAllOthers.Controls.Add(Me.LabelAllOthers)
        Me.PanelAllOthers.Location = New System.Drawing.Point(26, 159)
        Me.PanelAllOthers.Margin = New System.Windows.Forms.Padding(2)
        Me.PanelAllOthers.Name = "PanelAllOthers"
        Me.PanelAllOthers.Size = New System.Drawing.Size(976, 262)
        Me.PanelAllOthers.TabIndex = 2
        Me.PanelAllOthers.Visible = False
        '
        'LabelAllOthers
        '
        Me.LabelAllOthers.AutoSize = True
        Me.LabelAllOthers.Font = New System.Drawing.Font("Courier New", 9.0!)
        Me.LabelAllOthers.Location = New System.Drawing.Point(22, 12)
        Me.LabelAllOthers.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelAllOthers.Name = "LabelAllOthers"
        Me.LabelAllOthers.Size = New System.Drawing.Size(105, 15)
        Me.LabelAllOthers.TabIndex = 0
        Me.LabelAllOthers.Text = "LabelAllOthers"
        Me.LabelAllOthers.Visible = False
        '
        'PanelMotionsList
        '
        Me.PanelMotionsList.Controls.Add(Me.LabelMotionsList)
        Me.PanelMotionsList.Location = New System.Drawing.Point(26, 72)
        Me.PanelMotionsList.Margin = New System.Windows.Forms.Padding(2)
        Me.PanelMotionsList.Name = "PanelMotionsList"
        Me.PanelMotionsList.Size = New System.Drawing.Size(294, 126)
        Me.PanelMotionsList.TabIndex = 1
        Me.PanelMotionsList.Visible = False
        '
        'LabelMotionsList
        '
        Me.LabelMotionsList.AutoSize = True
        Me.LabelMotionsList.Font = New System.Drawing.Font("Courier New", 9.0!)
        Me.LabelMotionsList.Location = New System.Drawing.Point(22, 12)
        Me.LabelMotionsList.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelMotionsList.Name = "LabelMotionsList"
        Me.LabelMotionsList.Size = New System.Drawing.Size(119, 15)
        Me.LabelMotionsList.TabIndex = 0
        Me.LabelMotionsList.Text = "LabelMotionsList"
        Me.LabelMotionsList.Visible = False
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(24, 6)
        Me.Label17.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(286, 41)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "This panel contains panels and labels used to resize listboxes"
        Me.Label17.Visible = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(883, 321)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(45, 13)
        Me.Label18.TabIndex = 1668
        Me.Label18.Text = "Label18"
        Me.Label18.Visible = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(883, 345)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(45, 13)
        Me.Label26.TabIndex = 1701
        Me.Label26.Text = "Label26"
        Me.Label26.Visible = False
        '
        'FrmToDoList
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackgroundImage = My.Resources.Resources.lgrey016
        Me.ClientSize = New System.Drawing.Size(1008, 704)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.cmdShowPayments)
        Me.Controls.Add(Me.chkOther)
        Me.Controls.Add(Me.chkBank)
        Me.Controls.Add(Me.chkWages)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.cmdAccountBalance)
        Me.Controls.Add(Me.cmdShowPrintHistory)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.chkSkip11)
        Me.Controls.Add(Me.lstMotionsList)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.chkSkip10)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.chkSkip8)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.chkSkip7)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.chkSkip6)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.chkSkip5)
        Me.Controls.Add(Me.chkSkip4)
        Me.Controls.Add(Me.chkSkip1)
        Me.Controls.Add(Me.chkAllPayments)
        Me.Controls.Add(Me.cmdReset2)
        Me.Controls.Add(Me.chkFutureReviews)
        Me.Controls.Add(Me.cmdReset1)
        Me.Controls.Add(Me.chkWithOutReviews)
        Me.Controls.Add(Me.lblAccountStatus)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.lstWhoAssigned)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.cmdMarkCancel)
        Me.Controls.Add(Me.cmdReviewReset)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cboAccountStatus)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.cmdMarkAllDebtors)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.chkSeeIndy)
        Me.Controls.Add(Me.txtPopChange)
        Me.Controls.Add(Me.cmdVerifyAddresses)
        Me.Controls.Add(Me.cmdGetData)
        Me.Controls.Add(Me.cmdReset)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.chkAdmin)
        Me.Controls.Add(Me.lblWIPDue)
        Me.Controls.Add(Me.lblOtherPaper)
        Me.Controls.Add(Me.lblPerforatedPaper)
        Me.Controls.Add(Me.lblRegularPaper)
        Me.Controls.Add(Me.cmdPrintL)
        Me.Controls.Add(Me.cmdPrintE)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.chkVerifyLeave)
        Me.Controls.Add(Me.cmdContractsOut)
        Me.Controls.Add(Me.lblContractsOut)
        Me.Controls.Add(Me.cmdExpiringAgreements)
        Me.Controls.Add(Me.lblAgreementsDue)
        Me.Controls.Add(Me.cmdExpiringSOL)
        Me.Controls.Add(Me.lblSOLDue)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblNeedToPrint)
        Me.Controls.Add(Me.lblVerifyAddresses1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblLatePayments)
        Me.Controls.Add(Me.Line05)
        Me.Controls.Add(Me.cmdPossGarnishments)
        Me.Controls.Add(Me.lblPossGarnishments)
        Me.Controls.Add(Me.cmdGarnishments)
        Me.Controls.Add(Me.lblActiveGarnishments)
        Me.Controls.Add(Me.Line06)
        Me.Controls.Add(Me.Line03)
        Me.Controls.Add(Me.Line13)
        Me.Controls.Add(Me.Line07)
        Me.Controls.Add(Me.Line12)
        Me.Controls.Add(Me.Line08)
        Me.Controls.Add(Me.Line02)
        Me.Controls.Add(Me.lblReviewsDue)
        Me.Controls.Add(Me.lblWIPHeader)
        Me.Controls.Add(Me.lblPrintingHeader)
        Me.Controls.Add(Me.Line01)
        Me.Controls.Add(Me.cmdPrintOtherPaper)
        Me.Controls.Add(Me.cmdPrintPerforatedPaper)
        Me.Controls.Add(Me.cmdPrintRegularPaper)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.lblAllPayments)
        Me.Controls.Add(Me.cmdLatePayments)
        Me.Controls.Add(Me.cmdAllPayments)
        Me.Controls.Add(Me.chkSkip9)
        Me.Controls.Add(Me.cmdWIP)
        Me.Controls.Add(Me.cmdGetReview)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.lstContractsTemp)
        Me.Controls.Add(Me.chkDefault)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblHeader)
        Me.Controls.Add(Me.lblPossGarnishmentsHead)
        Me.Controls.Add(Me.lblMarkedDebtorHead)
        Me.Controls.Add(Me.lblMotionsHead)
        Me.Controls.Add(Me.lblContractsOutHead)
        Me.Controls.Add(Me.lblExpiringAgreementsHead)
        Me.Controls.Add(Me.lblExpiringSOLHead)
        Me.Controls.Add(Me.lblReviewHead)
        Me.Controls.Add(Me.lblWIPHead)
        Me.Controls.Add(Me.lblMarkedCreditorHead)
        Me.Controls.Add(Me.lblGarnishmentHead)
        Me.Controls.Add(Me.lblBreakDown)
        Me.Controls.Add(Me.lstContractsOut)
        Me.Controls.Add(Me.lstExpiringAgreements)
        Me.Controls.Add(Me.lstExpiringSOL)
        Me.Controls.Add(Me.lstPossGarnishments)
        Me.Controls.Add(Me.lstReview)
        Me.Controls.Add(Me.lstMotions)
        Me.Controls.Add(Me.lstGarnishment)
        Me.Controls.Add(Me.lstVerifyAddresses)
        Me.Controls.Add(Me.lstWIP)
        Me.Controls.Add(Me.lstAllPayments)
        Me.Controls.Add(Me.lstLatePayments)
        Me.Controls.Add(Me.Panel15)
        Me.Controls.Add(Me.lblLatePaymentsHead)
        Me.Controls.Add(Me.lblVerifyAddressesHead)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmToDoList"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DraraFen - To Do List"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.PanelHistory.ResumeLayout(False)
        Me.PanelHistory.PerformLayout()
        Me.PanelAllOthers.ResumeLayout(False)
        Me.PanelAllOthers.PerformLayout()
        Me.PanelMotionsList.ResumeLayout(False)
        Me.PanelMotionsList.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
