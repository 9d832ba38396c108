Partial Class FrmAdmin
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAdmin))
        Me.lstAccess = New System.Windows.Forms.ListBox()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.lstUsers = New System.Windows.Forms.ListBox()
        Me.lblWIPHeader = New System.Windows.Forms.Label()
        Me.lblUserName = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtNumber = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblPlacement = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblPriorDate = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblPriorPayment = New System.Windows.Forms.Label()
        Me.lblDate = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblPayment = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblJD_Agreement_Name = New System.Windows.Forms.Label()
        Me.lblPercentPrincipal = New System.Windows.Forms.Label()
        Me.lblAPR = New System.Windows.Forms.Label()
        Me.lblCourtCost = New System.Windows.Forms.Label()
        Me.lblOJCFees = New System.Windows.Forms.Label()
        Me.lblInterestDate = New System.Windows.Forms.Label()
        Me.lblAwardDate = New System.Windows.Forms.Label()
        Me.lblAmount = New System.Windows.Forms.Label()
        Me.lblCaseNumber = New System.Windows.Forms.Label()
        Me.Label213 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.chkCompoundAPR = New System.Windows.Forms.CheckBox()
        Me.Label237 = New System.Windows.Forms.Label()
        Me.Label239 = New System.Windows.Forms.Label()
        Me.lblAmountJ = New System.Windows.Forms.Label()
        Me.lblInterestStart = New System.Windows.Forms.Label()
        Me.lblCreditorFees = New System.Windows.Forms.Label()
        Me.Label244 = New System.Windows.Forms.Label()
        Me.lblAccountNumber = New System.Windows.Forms.Label()
        Me.lblDateJ = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblBalance = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblAccountNotes = New System.Windows.Forms.RichTextBox()
        Me.lblClientNotes = New System.Windows.Forms.RichTextBox()
        Me.txtDebtorNotes = New System.Windows.Forms.RichTextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lstDebtors = New System.Windows.Forms.ListBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblTotalBalance = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lstTransfer = New System.Windows.Forms.ListBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lblOweTotal = New System.Windows.Forms.Label()
        Me.lstAccess1 = New System.Windows.Forms.ListBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.cmdLock = New System.Windows.Forms.Button()
        Me.cmdAccount = New System.Windows.Forms.Button()
        Me.lblTotalC = New System.Windows.Forms.Label()
        Me.lblTotalJ = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lblNumberOfAccounts = New System.Windows.Forms.Label()
        Me.rdoLast = New System.Windows.Forms.RadioButton()
        Me.rdoFirst = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cmdPTP = New System.Windows.Forms.Button()
        Me.cmdRequest = New System.Windows.Forms.Button()
        Me.cmdPayments = New System.Windows.Forms.Button()
        Me.cmdBulkTransfer = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.lstDB = New System.Windows.Forms.ListBox()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'lstAccess
        '
        Me.lstAccess.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstAccess.FormattingEnabled = True
        Me.lstAccess.ItemHeight = 14
        Me.lstAccess.Location = New System.Drawing.Point(359, 162)
        Me.lstAccess.Name = "lstAccess"
        Me.lstAccess.Size = New System.Drawing.Size(626, 130)
        Me.lstAccess.Sorted = True
        Me.lstAccess.TabIndex = 1525
        Me.lstAccess.TabStop = False
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdExit.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExit.Location = New System.Drawing.Point(875, 22)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdExit.Size = New System.Drawing.Size(109, 49)
        Me.cmdExit.TabIndex = 1526
        Me.cmdExit.Text = "Close"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'lstUsers
        '
        Me.lstUsers.BackColor = System.Drawing.SystemColors.Window
        Me.lstUsers.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstUsers.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstUsers.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstUsers.ItemHeight = 14
        Me.lstUsers.Location = New System.Drawing.Point(8, 111)
        Me.lstUsers.Name = "lstUsers"
        Me.lstUsers.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstUsers.Size = New System.Drawing.Size(347, 186)
        Me.lstUsers.Sorted = True
        Me.lstUsers.TabIndex = 1527
        Me.lstUsers.TabStop = False
        '
        'lblWIPHeader
        '
        Me.lblWIPHeader.BackColor = System.Drawing.Color.Transparent
        Me.lblWIPHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWIPHeader.Location = New System.Drawing.Point(359, 128)
        Me.lblWIPHeader.Name = "lblWIPHeader"
        Me.lblWIPHeader.Size = New System.Drawing.Size(438, 31)
        Me.lblWIPHeader.TabIndex = 1528
        Me.lblWIPHeader.Text = "Last Date Worked"
        Me.lblWIPHeader.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUserName
        '
        Me.lblUserName.BackColor = System.Drawing.SystemColors.Info
        Me.lblUserName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblUserName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblUserName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUserName.Location = New System.Drawing.Point(8, 91)
        Me.lblUserName.Name = "lblUserName"
        Me.lblUserName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblUserName.Size = New System.Drawing.Size(347, 19)
        Me.lblUserName.TabIndex = 1536
        Me.lblUserName.Text = "< Select All >"
        Me.lblUserName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(240, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(554, 37)
        Me.Label1.TabIndex = 1544
        Me.Label1.Text = "DraraFen Administration Screen"
        '
        'txtNumber
        '
        Me.txtNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNumber.Location = New System.Drawing.Point(700, 67)
        Me.txtNumber.MaxLength = 4
        Me.txtNumber.Name = "txtNumber"
        Me.txtNumber.Size = New System.Drawing.Size(51, 22)
        Me.txtNumber.TabIndex = 1545
        Me.txtNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(700, 51)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(149, 13)
        Me.Label3.TabIndex = 1546
        Me.Label3.Text = "Number of Accounts to Show:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPlacement
        '
        Me.lblPlacement.BackColor = System.Drawing.SystemColors.Window
        Me.lblPlacement.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPlacement.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPlacement.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlacement.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPlacement.Location = New System.Drawing.Point(124, 347)
        Me.lblPlacement.Name = "lblPlacement"
        Me.lblPlacement.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPlacement.Size = New System.Drawing.Size(77, 20)
        Me.lblPlacement.TabIndex = 1575
        Me.lblPlacement.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(4, 348)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(117, 19)
        Me.Label8.TabIndex = 1574
        Me.Label8.Text = "Placement Date:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPriorDate
        '
        Me.lblPriorDate.BackColor = System.Drawing.SystemColors.Info
        Me.lblPriorDate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPriorDate.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPriorDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPriorDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPriorDate.Location = New System.Drawing.Point(124, 671)
        Me.lblPriorDate.Name = "lblPriorDate"
        Me.lblPriorDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPriorDate.Size = New System.Drawing.Size(130, 19)
        Me.lblPriorDate.TabIndex = 1573
        Me.lblPriorDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(124, 631)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(118, 14)
        Me.Label11.TabIndex = 1572
        Me.Label11.Text = "Prior Payment / Date"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPriorPayment
        '
        Me.lblPriorPayment.BackColor = System.Drawing.SystemColors.Info
        Me.lblPriorPayment.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPriorPayment.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPriorPayment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPriorPayment.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPriorPayment.Location = New System.Drawing.Point(124, 648)
        Me.lblPriorPayment.Name = "lblPriorPayment"
        Me.lblPriorPayment.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPriorPayment.Size = New System.Drawing.Size(130, 19)
        Me.lblPriorPayment.TabIndex = 1571
        Me.lblPriorPayment.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDate
        '
        Me.lblDate.BackColor = System.Drawing.SystemColors.Info
        Me.lblDate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDate.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDate.Location = New System.Drawing.Point(264, 671)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDate.Size = New System.Drawing.Size(130, 19)
        Me.lblDate.TabIndex = 1570
        Me.lblDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(264, 631)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(115, 14)
        Me.Label9.TabIndex = 1569
        Me.Label9.Text = "Last Payment / Date"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPayment
        '
        Me.lblPayment.BackColor = System.Drawing.SystemColors.Info
        Me.lblPayment.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPayment.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPayment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPayment.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPayment.Location = New System.Drawing.Point(264, 648)
        Me.lblPayment.Name = "lblPayment"
        Me.lblPayment.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPayment.Size = New System.Drawing.Size(130, 19)
        Me.lblPayment.TabIndex = 1568
        Me.lblPayment.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(13, 385)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(118, 16)
        Me.Label4.TabIndex = 1567
        Me.Label4.Text = "Debtor(s) Name(s):"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblJD_Agreement_Name
        '
        Me.lblJD_Agreement_Name.BackColor = System.Drawing.SystemColors.Window
        Me.lblJD_Agreement_Name.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJD_Agreement_Name.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJD_Agreement_Name.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJD_Agreement_Name.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJD_Agreement_Name.Location = New System.Drawing.Point(13, 404)
        Me.lblJD_Agreement_Name.Name = "lblJD_Agreement_Name"
        Me.lblJD_Agreement_Name.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJD_Agreement_Name.Size = New System.Drawing.Size(309, 20)
        Me.lblJD_Agreement_Name.TabIndex = 1566
        Me.lblJD_Agreement_Name.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPercentPrincipal
        '
        Me.lblPercentPrincipal.BackColor = System.Drawing.SystemColors.Window
        Me.lblPercentPrincipal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPercentPrincipal.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPercentPrincipal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPercentPrincipal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPercentPrincipal.Location = New System.Drawing.Point(296, 598)
        Me.lblPercentPrincipal.Name = "lblPercentPrincipal"
        Me.lblPercentPrincipal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPercentPrincipal.Size = New System.Drawing.Size(32, 20)
        Me.lblPercentPrincipal.TabIndex = 1565
        Me.lblPercentPrincipal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblPercentPrincipal.Visible = False
        '
        'lblAPR
        '
        Me.lblAPR.BackColor = System.Drawing.SystemColors.Window
        Me.lblAPR.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAPR.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAPR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAPR.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAPR.Location = New System.Drawing.Point(237, 566)
        Me.lblAPR.Name = "lblAPR"
        Me.lblAPR.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAPR.Size = New System.Drawing.Size(65, 20)
        Me.lblAPR.TabIndex = 1564
        Me.lblAPR.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCourtCost
        '
        Me.lblCourtCost.BackColor = System.Drawing.SystemColors.Window
        Me.lblCourtCost.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCourtCost.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCourtCost.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCourtCost.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCourtCost.Location = New System.Drawing.Point(127, 566)
        Me.lblCourtCost.Name = "lblCourtCost"
        Me.lblCourtCost.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCourtCost.Size = New System.Drawing.Size(104, 20)
        Me.lblCourtCost.TabIndex = 1563
        Me.lblCourtCost.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblOJCFees
        '
        Me.lblOJCFees.BackColor = System.Drawing.SystemColors.Window
        Me.lblOJCFees.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOJCFees.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOJCFees.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOJCFees.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOJCFees.Location = New System.Drawing.Point(13, 566)
        Me.lblOJCFees.Name = "lblOJCFees"
        Me.lblOJCFees.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOJCFees.Size = New System.Drawing.Size(104, 20)
        Me.lblOJCFees.TabIndex = 1562
        Me.lblOJCFees.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblInterestDate
        '
        Me.lblInterestDate.BackColor = System.Drawing.SystemColors.Window
        Me.lblInterestDate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestDate.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestDate.Location = New System.Drawing.Point(234, 515)
        Me.lblInterestDate.Name = "lblInterestDate"
        Me.lblInterestDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestDate.Size = New System.Drawing.Size(75, 20)
        Me.lblInterestDate.TabIndex = 1561
        Me.lblInterestDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAwardDate
        '
        Me.lblAwardDate.BackColor = System.Drawing.SystemColors.Window
        Me.lblAwardDate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAwardDate.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAwardDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAwardDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAwardDate.Location = New System.Drawing.Point(142, 515)
        Me.lblAwardDate.Name = "lblAwardDate"
        Me.lblAwardDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAwardDate.Size = New System.Drawing.Size(75, 20)
        Me.lblAwardDate.TabIndex = 1560
        Me.lblAwardDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAmount
        '
        Me.lblAmount.BackColor = System.Drawing.SystemColors.Window
        Me.lblAmount.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAmount.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmount.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAmount.Location = New System.Drawing.Point(13, 515)
        Me.lblAmount.Name = "lblAmount"
        Me.lblAmount.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAmount.Size = New System.Drawing.Size(104, 20)
        Me.lblAmount.TabIndex = 1559
        Me.lblAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCaseNumber
        '
        Me.lblCaseNumber.BackColor = System.Drawing.SystemColors.Window
        Me.lblCaseNumber.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCaseNumber.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCaseNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCaseNumber.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCaseNumber.Location = New System.Drawing.Point(168, 458)
        Me.lblCaseNumber.Name = "lblCaseNumber"
        Me.lblCaseNumber.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCaseNumber.Size = New System.Drawing.Size(130, 20)
        Me.lblCaseNumber.TabIndex = 1558
        Me.lblCaseNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label213
        '
        Me.Label213.BackColor = System.Drawing.Color.Transparent
        Me.Label213.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label213.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label213.Location = New System.Drawing.Point(2, 600)
        Me.Label213.Name = "Label213"
        Me.Label213.Size = New System.Drawing.Size(288, 16)
        Me.Label213.TabIndex = 1557
        Me.Label213.Text = "Your contingency fee % of this account is:"
        Me.Label213.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label213.Visible = False
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        Me.Label50.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label50.Location = New System.Drawing.Point(168, 439)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(91, 16)
        Me.Label50.TabIndex = 1556
        Me.Label50.Text = "Case Number:"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkCompoundAPR
        '
        Me.chkCompoundAPR.AutoSize = True
        Me.chkCompoundAPR.BackColor = System.Drawing.Color.Transparent
        Me.chkCompoundAPR.Enabled = False
        Me.chkCompoundAPR.Location = New System.Drawing.Point(312, 568)
        Me.chkCompoundAPR.Name = "chkCompoundAPR"
        Me.chkCompoundAPR.Size = New System.Drawing.Size(77, 17)
        Me.chkCompoundAPR.TabIndex = 1555
        Me.chkCompoundAPR.TabStop = False
        Me.chkCompoundAPR.Text = "Compound"
        Me.chkCompoundAPR.UseVisualStyleBackColor = False
        '
        'Label237
        '
        Me.Label237.AutoSize = True
        Me.Label237.BackColor = System.Drawing.Color.Transparent
        Me.Label237.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label237.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label237.Location = New System.Drawing.Point(237, 547)
        Me.Label237.Name = "Label237"
        Me.Label237.Size = New System.Drawing.Size(86, 16)
        Me.Label237.TabIndex = 1554
        Me.Label237.Text = "Interest Rate:"
        Me.Label237.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label239
        '
        Me.Label239.AutoSize = True
        Me.Label239.BackColor = System.Drawing.Color.Transparent
        Me.Label239.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label239.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label239.Location = New System.Drawing.Point(13, 438)
        Me.Label239.Name = "Label239"
        Me.Label239.Size = New System.Drawing.Size(109, 16)
        Me.Label239.TabIndex = 1553
        Me.Label239.Text = "Account Number:"
        Me.Label239.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAmountJ
        '
        Me.lblAmountJ.BackColor = System.Drawing.Color.Transparent
        Me.lblAmountJ.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmountJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAmountJ.Location = New System.Drawing.Point(13, 480)
        Me.lblAmountJ.Name = "lblAmountJ"
        Me.lblAmountJ.Size = New System.Drawing.Size(100, 32)
        Me.lblAmountJ.TabIndex = 1552
        Me.lblAmountJ.Text = "Original Amount Due:"
        Me.lblAmountJ.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblInterestStart
        '
        Me.lblInterestStart.BackColor = System.Drawing.Color.Transparent
        Me.lblInterestStart.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestStart.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestStart.Location = New System.Drawing.Point(229, 480)
        Me.lblInterestStart.Name = "lblInterestStart"
        Me.lblInterestStart.Size = New System.Drawing.Size(83, 32)
        Me.lblInterestStart.TabIndex = 1550
        Me.lblInterestStart.Text = "Interest Start Date:"
        Me.lblInterestStart.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCreditorFees
        '
        Me.lblCreditorFees.AutoSize = True
        Me.lblCreditorFees.BackColor = System.Drawing.Color.Transparent
        Me.lblCreditorFees.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCreditorFees.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCreditorFees.Location = New System.Drawing.Point(13, 547)
        Me.lblCreditorFees.Name = "lblCreditorFees"
        Me.lblCreditorFees.Size = New System.Drawing.Size(90, 16)
        Me.lblCreditorFees.TabIndex = 1549
        Me.lblCreditorFees.Text = "Creditor Fees:"
        Me.lblCreditorFees.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label244
        '
        Me.Label244.AutoSize = True
        Me.Label244.BackColor = System.Drawing.Color.Transparent
        Me.Label244.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label244.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label244.Location = New System.Drawing.Point(127, 547)
        Me.Label244.Name = "Label244"
        Me.Label244.Size = New System.Drawing.Size(81, 16)
        Me.Label244.TabIndex = 1548
        Me.Label244.Text = "Court Costs:"
        Me.Label244.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAccountNumber
        '
        Me.lblAccountNumber.BackColor = System.Drawing.SystemColors.Info
        Me.lblAccountNumber.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAccountNumber.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAccountNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAccountNumber.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAccountNumber.Location = New System.Drawing.Point(13, 458)
        Me.lblAccountNumber.Name = "lblAccountNumber"
        Me.lblAccountNumber.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAccountNumber.Size = New System.Drawing.Size(130, 19)
        Me.lblAccountNumber.TabIndex = 1547
        Me.lblAccountNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblDateJ
        '
        Me.lblDateJ.BackColor = System.Drawing.Color.Transparent
        Me.lblDateJ.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDateJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDateJ.Location = New System.Drawing.Point(135, 480)
        Me.lblDateJ.Name = "lblDateJ"
        Me.lblDateJ.Size = New System.Drawing.Size(87, 32)
        Me.lblDateJ.TabIndex = 1551
        Me.lblDateJ.Text = "Original Debt Date:"
        Me.lblDateJ.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(210, 332)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(143, 14)
        Me.Label10.TabIndex = 1579
        Me.Label10.Text = "Current Account Balance"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBalance
        '
        Me.lblBalance.BackColor = System.Drawing.SystemColors.Info
        Me.lblBalance.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblBalance.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBalance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBalance.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBalance.Location = New System.Drawing.Point(215, 349)
        Me.lblBalance.Name = "lblBalance"
        Me.lblBalance.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBalance.Size = New System.Drawing.Size(130, 19)
        Me.lblBalance.TabIndex = 1578
        Me.lblBalance.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(709, 459)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(102, 19)
        Me.Label5.TabIndex = 1576
        Me.Label5.Text = "Client Notes"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(699, 325)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(122, 19)
        Me.Label7.TabIndex = 1580
        Me.Label7.Text = "Account Notes"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAccountNotes
        '
        Me.lblAccountNotes.BackColor = System.Drawing.Color.White
        Me.lblAccountNotes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAccountNotes.Location = New System.Drawing.Point(555, 347)
        Me.lblAccountNotes.Name = "lblAccountNotes"
        Me.lblAccountNotes.ReadOnly = True
        Me.lblAccountNotes.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.lblAccountNotes.Size = New System.Drawing.Size(411, 107)
        Me.lblAccountNotes.TabIndex = 1583
        Me.lblAccountNotes.Text = ""
        '
        'lblClientNotes
        '
        Me.lblClientNotes.BackColor = System.Drawing.Color.White
        Me.lblClientNotes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClientNotes.Location = New System.Drawing.Point(555, 480)
        Me.lblClientNotes.Name = "lblClientNotes"
        Me.lblClientNotes.ReadOnly = True
        Me.lblClientNotes.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.lblClientNotes.Size = New System.Drawing.Size(411, 77)
        Me.lblClientNotes.TabIndex = 1584
        Me.lblClientNotes.Text = ""
        '
        'txtDebtorNotes
        '
        Me.txtDebtorNotes.BackColor = System.Drawing.Color.White
        Me.txtDebtorNotes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDebtorNotes.Location = New System.Drawing.Point(555, 583)
        Me.txtDebtorNotes.Name = "txtDebtorNotes"
        Me.txtDebtorNotes.ReadOnly = True
        Me.txtDebtorNotes.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.txtDebtorNotes.Size = New System.Drawing.Size(411, 107)
        Me.txtDebtorNotes.TabIndex = 1586
        Me.txtDebtorNotes.Text = ""
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(705, 562)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(110, 19)
        Me.Label6.TabIndex = 1585
        Me.Label6.Text = "Debtor Notes"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lstDebtors
        '
        Me.lstDebtors.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstDebtors.FormattingEnabled = True
        Me.lstDebtors.ItemHeight = 16
        Me.lstDebtors.Location = New System.Drawing.Point(400, 590)
        Me.lstDebtors.Name = "lstDebtors"
        Me.lstDebtors.Size = New System.Drawing.Size(150, 84)
        Me.lstDebtors.Sorted = True
        Me.lstDebtors.TabIndex = 1587
        Me.lstDebtors.TabStop = False
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(400, 570)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(150, 16)
        Me.Label12.TabIndex = 1588
        Me.Label12.Text = "Select Debtor"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTotalBalance
        '
        Me.lblTotalBalance.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalBalance.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalBalance.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalBalance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalBalance.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalBalance.Location = New System.Drawing.Point(545, 67)
        Me.lblTotalBalance.Name = "lblTotalBalance"
        Me.lblTotalBalance.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalBalance.Size = New System.Drawing.Size(135, 19)
        Me.lblTotalBalance.TabIndex = 1589
        Me.lblTotalBalance.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(545, 51)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(93, 13)
        Me.Label14.TabIndex = 1590
        Me.Label14.Text = "Total All Accounts"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(372, 418)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(134, 16)
        Me.Label13.TabIndex = 1592
        Me.Label13.Text = "Transfer Account to:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lstTransfer
        '
        Me.lstTransfer.Enabled = False
        Me.lstTransfer.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstTransfer.FormattingEnabled = True
        Me.lstTransfer.ItemHeight = 16
        Me.lstTransfer.Location = New System.Drawing.Point(330, 438)
        Me.lstTransfer.Name = "lstTransfer"
        Me.lstTransfer.Size = New System.Drawing.Size(220, 100)
        Me.lstTransfer.Sorted = True
        Me.lstTransfer.TabIndex = 1591
        Me.lstTransfer.TabStop = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(13, 631)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(108, 14)
        Me.Label15.TabIndex = 1594
        Me.Label15.Text = "Owed By Collector"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label15.Visible = False
        '
        'lblOweTotal
        '
        Me.lblOweTotal.BackColor = System.Drawing.SystemColors.Info
        Me.lblOweTotal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOweTotal.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOweTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOweTotal.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOweTotal.Location = New System.Drawing.Point(13, 648)
        Me.lblOweTotal.Name = "lblOweTotal"
        Me.lblOweTotal.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOweTotal.Size = New System.Drawing.Size(104, 19)
        Me.lblOweTotal.TabIndex = 1593
        Me.lblOweTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblOweTotal.Visible = False
        '
        'lstAccess1
        '
        Me.lstAccess1.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstAccess1.FormattingEnabled = True
        Me.lstAccess1.ItemHeight = 16
        Me.lstAccess1.Location = New System.Drawing.Point(359, 166)
        Me.lstAccess1.Name = "lstAccess1"
        Me.lstAccess1.Size = New System.Drawing.Size(626, 116)
        Me.lstAccess1.TabIndex = 1595
        Me.lstAccess1.TabStop = False
        Me.lstAccess1.Visible = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.cmdCancel)
        Me.Panel3.Controls.Add(Me.ProgressBar1)
        Me.Panel3.Controls.Add(Me.Label57)
        Me.Panel3.Location = New System.Drawing.Point(313, 330)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(382, 80)
        Me.Panel3.TabIndex = 1596
        Me.Panel3.Visible = False
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(306, 4)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(67, 29)
        Me.cmdCancel.TabIndex = 82
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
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
        Me.ProgressBar1.TabIndex = 79
        '
        'Label57
        '
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(3, 9)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(287, 26)
        Me.Label57.TabIndex = 78
        Me.Label57.Text = "Loading . . .  Please be patient . . ."
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdLock
        '
        Me.cmdLock.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLock.Location = New System.Drawing.Point(355, 376)
        Me.cmdLock.Name = "cmdLock"
        Me.cmdLock.Size = New System.Drawing.Size(170, 30)
        Me.cmdLock.TabIndex = 1600
        Me.cmdLock.Text = "Unlock Transfer List"
        Me.cmdLock.UseVisualStyleBackColor = True
        '
        'cmdAccount
        '
        Me.cmdAccount.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAccount.Location = New System.Drawing.Point(355, 329)
        Me.cmdAccount.Name = "cmdAccount"
        Me.cmdAccount.Size = New System.Drawing.Size(170, 30)
        Me.cmdAccount.TabIndex = 1601
        Me.cmdAccount.Text = "Go to Account"
        Me.cmdAccount.UseVisualStyleBackColor = True
        '
        'lblTotalC
        '
        Me.lblTotalC.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalC.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalC.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalC.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalC.Location = New System.Drawing.Point(255, 67)
        Me.lblTotalC.Name = "lblTotalC"
        Me.lblTotalC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalC.Size = New System.Drawing.Size(135, 19)
        Me.lblTotalC.TabIndex = 1603
        Me.lblTotalC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTotalJ
        '
        Me.lblTotalJ.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalJ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalJ.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalJ.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalJ.Location = New System.Drawing.Point(400, 67)
        Me.lblTotalJ.Name = "lblTotalJ"
        Me.lblTotalJ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalJ.Size = New System.Drawing.Size(135, 19)
        Me.lblTotalJ.TabIndex = 1604
        Me.lblTotalJ.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(255, 51)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(85, 13)
        Me.Label16.TabIndex = 1605
        Me.Label16.Text = "Total Collections"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(400, 51)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(85, 13)
        Me.Label19.TabIndex = 1606
        Me.Label19.Text = "Total Judgments"
        '
        'lblNumberOfAccounts
        '
        Me.lblNumberOfAccounts.AutoSize = True
        Me.lblNumberOfAccounts.BackColor = System.Drawing.Color.Transparent
        Me.lblNumberOfAccounts.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNumberOfAccounts.Location = New System.Drawing.Point(798, 138)
        Me.lblNumberOfAccounts.Name = "lblNumberOfAccounts"
        Me.lblNumberOfAccounts.Size = New System.Drawing.Size(131, 15)
        Me.lblNumberOfAccounts.TabIndex = 1607
        Me.lblNumberOfAccounts.Text = "# Accounts - This User:"
        Me.lblNumberOfAccounts.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rdoLast
        '
        Me.rdoLast.AutoSize = True
        Me.rdoLast.Checked = True
        Me.rdoLast.Location = New System.Drawing.Point(5, 3)
        Me.rdoLast.Name = "rdoLast"
        Me.rdoLast.Size = New System.Drawing.Size(112, 17)
        Me.rdoLast.TabIndex = 0
        Me.rdoLast.TabStop = True
        Me.rdoLast.Text = "Last Date Worked"
        Me.rdoLast.UseVisualStyleBackColor = True
        '
        'rdoFirst
        '
        Me.rdoFirst.AutoSize = True
        Me.rdoFirst.Location = New System.Drawing.Point(137, 3)
        Me.rdoFirst.Name = "rdoFirst"
        Me.rdoFirst.Size = New System.Drawing.Size(127, 17)
        Me.rdoFirst.TabIndex = 1
        Me.rdoFirst.Text = "Recent Date Worked"
        Me.rdoFirst.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.cmdPTP)
        Me.Panel1.Controls.Add(Me.rdoLast)
        Me.Panel1.Controls.Add(Me.cmdRequest)
        Me.Panel1.Controls.Add(Me.rdoFirst)
        Me.Panel1.Location = New System.Drawing.Point(359, 91)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(626, 27)
        Me.Panel1.TabIndex = 1609
        '
        'cmdPTP
        '
        Me.cmdPTP.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPTP.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPTP.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPTP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPTP.Location = New System.Drawing.Point(456, 1)
        Me.cmdPTP.Name = "cmdPTP"
        Me.cmdPTP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPTP.Size = New System.Drawing.Size(81, 22)
        Me.cmdPTP.TabIndex = 1611
        Me.cmdPTP.Text = "PTP"
        Me.cmdPTP.UseVisualStyleBackColor = True
        Me.cmdPTP.Visible = False
        '
        'cmdRequest
        '
        Me.cmdRequest.BackColor = System.Drawing.SystemColors.Control
        Me.cmdRequest.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdRequest.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRequest.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdRequest.Location = New System.Drawing.Point(270, 1)
        Me.cmdRequest.Name = "cmdRequest"
        Me.cmdRequest.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdRequest.Size = New System.Drawing.Size(180, 22)
        Me.cmdRequest.TabIndex = 1610
        Me.cmdRequest.Text = "Requested Close - Transfer"
        Me.cmdRequest.UseVisualStyleBackColor = True
        '
        'cmdPayments
        '
        Me.cmdPayments.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPayments.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPayments.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPayments.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPayments.Location = New System.Drawing.Point(774, 12)
        Me.cmdPayments.Name = "cmdPayments"
        Me.cmdPayments.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPayments.Size = New System.Drawing.Size(95, 22)
        Me.cmdPayments.TabIndex = 1612
        Me.cmdPayments.Text = "Payments"
        Me.cmdPayments.UseVisualStyleBackColor = True
        Me.cmdPayments.Visible = False
        '
        'cmdBulkTransfer
        '
        Me.cmdBulkTransfer.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBulkTransfer.Location = New System.Drawing.Point(8, 30)
        Me.cmdBulkTransfer.Name = "cmdBulkTransfer"
        Me.cmdBulkTransfer.Size = New System.Drawing.Size(223, 30)
        Me.cmdBulkTransfer.TabIndex = 1616
        Me.cmdBulkTransfer.Text = "Bulk Transfers"
        Me.cmdBulkTransfer.UseVisualStyleBackColor = True
        Me.cmdBulkTransfer.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Cyan
        Me.Panel2.Controls.Add(Me.LinkLabel1)
        Me.Panel2.Controls.Add(Me.Label21)
        Me.Panel2.Controls.Add(Me.lstDB)
        Me.Panel2.Location = New System.Drawing.Point(304, 267)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(400, 159)
        Me.Panel2.TabIndex = 1619
        Me.Panel2.Visible = False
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
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(8, 37)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(384, 31)
        Me.Label21.TabIndex = 182
        Me.Label21.Text = "Select which database you want to look at:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        'FrmAdmin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackgroundImage = My.Resources.Resources.lgrey016
        Me.ClientSize = New System.Drawing.Size(1008, 704)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.cmdPayments)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblNumberOfAccounts)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.lblTotalJ)
        Me.Controls.Add(Me.lblTotalC)
        Me.Controls.Add(Me.cmdAccount)
        Me.Controls.Add(Me.cmdLock)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.lblOweTotal)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.lblTotalBalance)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.lstDebtors)
        Me.Controls.Add(Me.txtDebtorNotes)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lblClientNotes)
        Me.Controls.Add(Me.lblAccountNotes)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.lblBalance)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lblPlacement)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.lblPriorDate)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.lblPriorPayment)
        Me.Controls.Add(Me.lblDate)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.lblPayment)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblJD_Agreement_Name)
        Me.Controls.Add(Me.lblPercentPrincipal)
        Me.Controls.Add(Me.lblAPR)
        Me.Controls.Add(Me.lblCourtCost)
        Me.Controls.Add(Me.lblOJCFees)
        Me.Controls.Add(Me.lblInterestDate)
        Me.Controls.Add(Me.lblAwardDate)
        Me.Controls.Add(Me.lblAmount)
        Me.Controls.Add(Me.lblCaseNumber)
        Me.Controls.Add(Me.Label213)
        Me.Controls.Add(Me.Label50)
        Me.Controls.Add(Me.chkCompoundAPR)
        Me.Controls.Add(Me.Label237)
        Me.Controls.Add(Me.Label239)
        Me.Controls.Add(Me.lblAmountJ)
        Me.Controls.Add(Me.lblInterestStart)
        Me.Controls.Add(Me.lblCreditorFees)
        Me.Controls.Add(Me.Label244)
        Me.Controls.Add(Me.lblAccountNumber)
        Me.Controls.Add(Me.lblDateJ)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtNumber)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblWIPHeader)
        Me.Controls.Add(Me.lstUsers)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.lstTransfer)
        Me.Controls.Add(Me.lblUserName)
        Me.Controls.Add(Me.cmdBulkTransfer)
        Me.Controls.Add(Me.lstAccess)
        Me.Controls.Add(Me.lstAccess1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmAdmin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DraraFen - Administration"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.Panel3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
