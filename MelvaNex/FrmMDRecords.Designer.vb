Partial Class FrmMDRecords
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMDRecords))
        Me.Line6 = New System.Windows.Forms.Label()
        Me.txtDateEnd = New System.Windows.Forms.TextBox()
        Me.rdoBetween = New System.Windows.Forms.RadioButton()
        Me.txtDateStart = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.rdoBefore = New System.Windows.Forms.RadioButton()
        Me.txtDate = New System.Windows.Forms.TextBox()
        Me.rdoAllDates = New System.Windows.Forms.RadioButton()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.lblCounter = New System.Windows.Forms.Label()
        Me.lblPercent1 = New System.Windows.Forms.Label()
        Me.lblBad = New System.Windows.Forms.Label()
        Me.lblSkip = New System.Windows.Forms.Label()
        Me.lblPercent = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.lblOut = New System.Windows.Forms.Label()
        Me.cmdFind = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtBatchSearch = New System.Windows.Forms.TextBox()
        Me.cmdHide = New System.Windows.Forms.Button()
        Me.cmdStats = New System.Windows.Forms.Button()
        Me.cmdGarrinix = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtBatchNumber = New System.Windows.Forms.TextBox()
        Me.rdoAfter = New System.Windows.Forms.RadioButton()
        Me.rdoCounty = New System.Windows.Forms.RadioButton()
        Me.txtByZip = New System.Windows.Forms.TextBox()
        Me.txtValue = New System.Windows.Forms.TextBox()
        Me.chkByZip = New System.Windows.Forms.CheckBox()
        Me.cmdProcessCorporation = New System.Windows.Forms.Button()
        Me.txtCounty = New System.Windows.Forms.TextBox()
        Me.cmdMain2 = New System.Windows.Forms.Button()
        Me.rdoAllValue = New System.Windows.Forms.RadioButton()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lstCorporation = New System.Windows.Forms.ListBox()
        Me.rdoBelow = New System.Windows.Forms.RadioButton()
        Me.rdoAbove = New System.Windows.Forms.RadioButton()
        Me.chkCorporate = New System.Windows.Forms.CheckBox()
        Me.chkSkipped = New System.Windows.Forms.CheckBox()
        Me.rdoAllCounty = New System.Windows.Forms.RadioButton()
        Me.cmdCorporate = New System.Windows.Forms.Button()
        Me.cmdProcDone = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cmdProcessSkip = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.chkProcDone = New System.Windows.Forms.CheckBox()
        Me.cmdProcessDelete = New System.Windows.Forms.Button()
        Me.chkMulti = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmdProcess = New System.Windows.Forms.Button()
        Me.cmdMain1 = New System.Windows.Forms.Button()
        Me.cmdMain = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lstDelete = New System.Windows.Forms.ListBox()
        Me.lstSkip = New System.Windows.Forms.ListBox()
        Me.cmdSkip = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.lblJCIdNumber = New System.Windows.Forms.Label()
        Me.txtJCIdNumber = New System.Windows.Forms.TextBox()
        Me.lblJDIdNumber = New System.Windows.Forms.Label()
        Me.txtJDIdNumber = New System.Windows.Forms.TextBox()
        Me.lblRenewalLienDate = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.lblRenewalDate = New System.Windows.Forms.Label()
        Me.lblLienDate = New System.Windows.Forms.Label()
        Me.lblAwardAmount = New System.Windows.Forms.Label()
        Me.lblJCName = New System.Windows.Forms.Label()
        Me.lblJCAddress = New System.Windows.Forms.Label()
        Me.lblJCCity = New System.Windows.Forms.Label()
        Me.lblJCState = New System.Windows.Forms.Label()
        Me.lblJDNameLine2Notes = New System.Windows.Forms.Label()
        Me.lblJDState = New System.Windows.Forms.Label()
        Me.lblJDCity = New System.Windows.Forms.Label()
        Me.lblCaseNumber = New System.Windows.Forms.Label()
        Me.lblJCPhone = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblJCZip = New System.Windows.Forms.Label()
        Me.lblJDZip = New System.Windows.Forms.Label()
        Me.lblJDAddress = New System.Windows.Forms.Label()
        Me.lblJDName = New System.Windows.Forms.Label()
        Me.lblJDPhone = New System.Windows.Forms.Label()
        Me.lblAwardDate = New System.Windows.Forms.Label()
        Me.lblAutoNumber = New System.Windows.Forms.Label()
        Me.lblJCNameLine2Notes = New System.Windows.Forms.Label()
        Me.txtJCName = New System.Windows.Forms.TextBox()
        Me.txtJCAddress = New System.Windows.Forms.TextBox()
        Me.txtJCCity = New System.Windows.Forms.TextBox()
        Me.txtJCState = New System.Windows.Forms.TextBox()
        Me.txtJCZip = New System.Windows.Forms.TextBox()
        Me.txtJCNameLine2Notes = New System.Windows.Forms.TextBox()
        Me.txtJDState = New System.Windows.Forms.TextBox()
        Me.txtJDCity = New System.Windows.Forms.TextBox()
        Me.txtJDAddress = New System.Windows.Forms.TextBox()
        Me.txtJDName = New System.Windows.Forms.TextBox()
        Me.txtJDPhone = New System.Windows.Forms.TextBox()
        Me.txtCaseNumber = New System.Windows.Forms.TextBox()
        Me.txtJCPhone = New System.Windows.Forms.TextBox()
        Me.txtJDNameLine2Notes = New System.Windows.Forms.TextBox()
        Me.txtJDZip = New System.Windows.Forms.TextBox()
        Me.txtRenewalDate = New System.Windows.Forms.TextBox()
        Me.txtLienDate = New System.Windows.Forms.TextBox()
        Me.txtAwardAmount = New System.Windows.Forms.TextBox()
        Me.txtAwardDate = New System.Windows.Forms.TextBox()
        Me.txtAutoNumber = New System.Windows.Forms.TextBox()
        Me.txtRenewalLienDate = New System.Windows.Forms.TextBox()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.cmdSearch = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lstMain = New System.Windows.Forms.ListBox()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.Panel4.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        'Line6
        Me.Line6.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line6.Location = New System.Drawing.Point(5, 41)
        Me.Line6.Name = "Line6"
        Me.Line6.Size = New System.Drawing.Size(206, 2)
        Me.Line6.TabIndex = 725
        'txtDateEnd
        Me.txtDateEnd.Enabled = False
        Me.txtDateEnd.Location = New System.Drawing.Point(140, 65)
        Me.txtDateEnd.MaxLength = 10
        Me.txtDateEnd.Name = "txtDateEnd"
        Me.txtDateEnd.Size = New System.Drawing.Size(72, 20)
        Me.txtDateEnd.TabIndex = 2
        'rdoBetween
        Me.rdoBetween.AutoSize = True
        Me.rdoBetween.BackColor = System.Drawing.Color.Transparent
        Me.rdoBetween.Location = New System.Drawing.Point(5, 44)
        Me.rdoBetween.Name = "rdoBetween"
        Me.rdoBetween.Size = New System.Drawing.Size(101, 17)
        Me.rdoBetween.TabIndex = 723
        Me.rdoBetween.Text = "Between Dates:"
        Me.rdoBetween.UseVisualStyleBackColor = False
        'txtDateStart
        Me.txtDateStart.Enabled = False
        Me.txtDateStart.Location = New System.Drawing.Point(140, 44)
        Me.txtDateStart.MaxLength = 10
        Me.txtDateStart.Name = "txtDateStart"
        Me.txtDateStart.Size = New System.Drawing.Size(72, 20)
        Me.txtDateStart.TabIndex = 1
        'Label14
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(6, 375)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(219, 48)
        Me.Label14.TabIndex = 880
        Me.Label14.Text = "Montgomery starts 209 and 208 - PG starts 207 - S MD starts 206"
        'rdoBefore
        Me.rdoBefore.AutoSize = True
        Me.rdoBefore.BackColor = System.Drawing.Color.Transparent
        Me.rdoBefore.Location = New System.Drawing.Point(5, 23)
        Me.rdoBefore.Name = "rdoBefore"
        Me.rdoBefore.Size = New System.Drawing.Size(82, 17)
        Me.rdoBefore.TabIndex = 721
        Me.rdoBefore.Text = "Before Date"
        Me.rdoBefore.UseVisualStyleBackColor = False
        'txtDate
        Me.txtDate.Enabled = False
        Me.txtDate.Location = New System.Drawing.Point(140, 12)
        Me.txtDate.MaxLength = 10
        Me.txtDate.Name = "txtDate"
        Me.txtDate.Size = New System.Drawing.Size(72, 20)
        Me.txtDate.TabIndex = 0
        'rdoAllDates
        Me.rdoAllDates.AutoSize = True
        Me.rdoAllDates.BackColor = System.Drawing.Color.Transparent
        Me.rdoAllDates.Checked = True
        Me.rdoAllDates.Location = New System.Drawing.Point(5, 65)
        Me.rdoAllDates.Name = "rdoAllDates"
        Me.rdoAllDates.Size = New System.Drawing.Size(67, 17)
        Me.rdoAllDates.TabIndex = 2
        Me.rdoAllDates.TabStop = True
        Me.rdoAllDates.Text = "All Dates"
        Me.rdoAllDates.UseVisualStyleBackColor = False
        'Panel4
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.lblCounter)
        Me.Panel4.Controls.Add(Me.lblPercent1)
        Me.Panel4.Controls.Add(Me.lblBad)
        Me.Panel4.Controls.Add(Me.lblSkip)
        Me.Panel4.Controls.Add(Me.lblPercent)
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.Controls.Add(Me.TextBox2)
        Me.Panel4.Controls.Add(Me.lblOut)
        Me.Panel4.Controls.Add(Me.cmdFind)
        Me.Panel4.Controls.Add(Me.Label12)
        Me.Panel4.Controls.Add(Me.txtBatchSearch)
        Me.Panel4.Controls.Add(Me.cmdHide)
        Me.Panel4.Location = New System.Drawing.Point(8, 426)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(996, 276)
        Me.Panel4.TabIndex = 879
        Me.Panel4.Visible = False
        'lblCounter
        Me.lblCounter.AutoSize = True
        Me.lblCounter.BackColor = System.Drawing.Color.Transparent
        Me.lblCounter.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCounter.Location = New System.Drawing.Point(510, 14)
        Me.lblCounter.Name = "lblCounter"
        Me.lblCounter.Size = New System.Drawing.Size(155, 17)
        Me.lblCounter.TabIndex = 712
        Me.lblCounter.Text = "Processing:  0  of  0"
        'lblPercent1
        Me.lblPercent1.AutoSize = True
        Me.lblPercent1.BackColor = System.Drawing.Color.Transparent
        Me.lblPercent1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPercent1.Location = New System.Drawing.Point(8, 237)
        Me.lblPercent1.Name = "lblPercent1"
        Me.lblPercent1.Size = New System.Drawing.Size(756, 20)
        Me.lblPercent1.TabIndex = 711
        Me.lblPercent1.Text = "Contracts Mailed Per 0 Solicitations: 0%  -  Contracts Returned Based On Letters M" & _
    "ailed:  0%"
        Me.lblPercent1.Visible = False
        'lblBad
        Me.lblBad.AutoSize = True
        Me.lblBad.BackColor = System.Drawing.Color.Transparent
        Me.lblBad.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBad.Location = New System.Drawing.Point(108, 158)
        Me.lblBad.Name = "lblBad"
        Me.lblBad.Size = New System.Drawing.Size(617, 20)
        Me.lblBad.TabIndex = 710
        Me.lblBad.Text = "The Number Of 'Scrub in Future' (Bad Address):  0  -  The Percent is:  0%" & ChrW(127) & ChrW(127) & ChrW(127) & ChrW(127)
        'lblSkip
        Me.lblSkip.AutoSize = True
        Me.lblSkip.BackColor = System.Drawing.Color.Transparent
        Me.lblSkip.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSkip.Location = New System.Drawing.Point(108, 122)
        Me.lblSkip.Name = "lblSkip"
        Me.lblSkip.Size = New System.Drawing.Size(626, 20)
        Me.lblSkip.TabIndex = 709
        Me.lblSkip.Text = "The Number Of 'Scrub in Future' (Bad Accounts):  0  -  The Percent is:  0%" & ChrW(127) & ChrW(127) & ChrW(127) & ChrW(127)
        'lblPercent
        Me.lblPercent.AutoSize = True
        Me.lblPercent.BackColor = System.Drawing.Color.Transparent
        Me.lblPercent.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPercent.Location = New System.Drawing.Point(8, 211)
        Me.lblPercent.Name = "lblPercent"
        Me.lblPercent.Size = New System.Drawing.Size(753, 20)
        Me.lblPercent.TabIndex = 708
        Me.lblPercent.Text = "The Number Of Contracts Returned:  0  out of 0  -  Contracts Still Out:  0  -  Ret" & _
    "urn Rate:  0%"
        'Label13
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(30, 31)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(153, 13)
        Me.Label13.TabIndex = 707
        Me.Label13.Text = "Number Mailed For This Batch:"
        'TextBox2
        Me.TextBox2.Location = New System.Drawing.Point(37, 49)
        Me.TextBox2.MaxLength = 5
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(75, 20)
        Me.TextBox2.TabIndex = 706
        'lblOut
        Me.lblOut.AutoSize = True
        Me.lblOut.BackColor = System.Drawing.Color.Transparent
        Me.lblOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOut.Location = New System.Drawing.Point(108, 88)
        Me.lblOut.Name = "lblOut"
        Me.lblOut.Size = New System.Drawing.Size(662, 20)
        Me.lblOut.TabIndex = 705
        Me.lblOut.Text = "The Number Of Contracts Out For This Batch Number Is:  0  -  The Percent is:  0%"
        'cmdFind
        Me.cmdFind.Location = New System.Drawing.Point(402, 38)
        Me.cmdFind.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdFind.Name = "cmdFind"
        Me.cmdFind.Size = New System.Drawing.Size(100, 34)
        Me.cmdFind.TabIndex = 704
        Me.cmdFind.Text = "Calculate"
        Me.cmdFind.UseVisualStyleBackColor = True
        'Label12
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(282, 33)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(78, 13)
        Me.Label12.TabIndex = 703
        Me.Label12.Text = "Batch Number:"
        'txtBatchSearch
        Me.txtBatchSearch.Location = New System.Drawing.Point(290, 50)
        Me.txtBatchSearch.MaxLength = 5
        Me.txtBatchSearch.Name = "txtBatchSearch"
        Me.txtBatchSearch.Size = New System.Drawing.Size(75, 20)
        Me.txtBatchSearch.TabIndex = 702
        'cmdHide
        Me.cmdHide.Location = New System.Drawing.Point(846, 30)
        Me.cmdHide.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdHide.Name = "cmdHide"
        Me.cmdHide.Size = New System.Drawing.Size(100, 34)
        Me.cmdHide.TabIndex = 0
        Me.cmdHide.Text = "Hide Stats"
        Me.cmdHide.UseVisualStyleBackColor = True
        'cmdStats
        Me.cmdStats.BackColor = System.Drawing.SystemColors.Control
        Me.cmdStats.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdStats.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdStats.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdStats.Location = New System.Drawing.Point(818, 682)
        Me.cmdStats.Name = "cmdStats"
        Me.cmdStats.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdStats.Size = New System.Drawing.Size(86, 19)
        Me.cmdStats.TabIndex = 878
        Me.cmdStats.TabStop = False
        Me.cmdStats.Text = "Stats"
        Me.cmdStats.UseVisualStyleBackColor = True
        'cmdGarrinix
        Me.cmdGarrinix.BackColor = System.Drawing.SystemColors.Control
        Me.cmdGarrinix.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdGarrinix.Enabled = False
        Me.cmdGarrinix.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGarrinix.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdGarrinix.Location = New System.Drawing.Point(945, 661)
        Me.cmdGarrinix.Name = "cmdGarrinix"
        Me.cmdGarrinix.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdGarrinix.Size = New System.Drawing.Size(51, 31)
        Me.cmdGarrinix.TabIndex = 877
        Me.cmdGarrinix.TabStop = False
        Me.cmdGarrinix.Text = "Garrinix"
        Me.cmdGarrinix.UseVisualStyleBackColor = True
        Me.cmdGarrinix.Visible = False
        'Label11
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(567, 604)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(75, 13)
        Me.Label11.TabIndex = 876
        Me.Label11.Text = "Batch Number"
        'txtBatchNumber
        Me.txtBatchNumber.Location = New System.Drawing.Point(567, 620)
        Me.txtBatchNumber.MaxLength = 5
        Me.txtBatchNumber.Name = "txtBatchNumber"
        Me.txtBatchNumber.Size = New System.Drawing.Size(69, 20)
        Me.txtBatchNumber.TabIndex = 875
        Me.txtBatchNumber.TabStop = False
        'rdoAfter
        Me.rdoAfter.AutoSize = True
        Me.rdoAfter.BackColor = System.Drawing.Color.Transparent
        Me.rdoAfter.Location = New System.Drawing.Point(5, 2)
        Me.rdoAfter.Name = "rdoAfter"
        Me.rdoAfter.Size = New System.Drawing.Size(73, 17)
        Me.rdoAfter.TabIndex = 0
        Me.rdoAfter.Text = "After Date"
        Me.rdoAfter.UseVisualStyleBackColor = False
        'rdoCounty
        Me.rdoCounty.AutoSize = True
        Me.rdoCounty.BackColor = System.Drawing.Color.Transparent
        Me.rdoCounty.Location = New System.Drawing.Point(5, 8)
        Me.rdoCounty.Name = "rdoCounty"
        Me.rdoCounty.Size = New System.Drawing.Size(148, 17)
        Me.rdoCounty.TabIndex = 0
        Me.rdoCounty.Text = "Select County - 2 - 4 digits"
        Me.rdoCounty.UseVisualStyleBackColor = False
        'txtByZip
        Me.txtByZip.Location = New System.Drawing.Point(546, 72)
        Me.txtByZip.MaxLength = 5
        Me.txtByZip.Name = "txtByZip"
        Me.txtByZip.Size = New System.Drawing.Size(73, 20)
        Me.txtByZip.TabIndex = 874
        Me.txtByZip.TabStop = False
        'txtValue
        Me.txtValue.Location = New System.Drawing.Point(112, 31)
        Me.txtValue.Name = "txtValue"
        Me.txtValue.Size = New System.Drawing.Size(73, 20)
        Me.txtValue.TabIndex = 720
        Me.txtValue.TabStop = False
        'chkByZip
        Me.chkByZip.AutoSize = True
        Me.chkByZip.BackColor = System.Drawing.Color.Transparent
        Me.chkByZip.Location = New System.Drawing.Point(450, 72)
        Me.chkByZip.Name = "chkByZip"
        Me.chkByZip.Size = New System.Drawing.Size(84, 17)
        Me.chkByZip.TabIndex = 873
        Me.chkByZip.Text = "By Zip Code"
        Me.chkByZip.UseVisualStyleBackColor = False
        'cmdProcessCorporation
        Me.cmdProcessCorporation.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdProcessCorporation.Location = New System.Drawing.Point(378, 389)
        Me.cmdProcessCorporation.Name = "cmdProcessCorporation"
        Me.cmdProcessCorporation.Size = New System.Drawing.Size(150, 23)
        Me.cmdProcessCorporation.TabIndex = 872
        Me.cmdProcessCorporation.Text = "Process Corporation"
        Me.cmdProcessCorporation.UseVisualStyleBackColor = True
        'txtCounty
        Me.txtCounty.Location = New System.Drawing.Point(112, 31)
        Me.txtCounty.MaxLength = 4
        Me.txtCounty.Name = "txtCounty"
        Me.txtCounty.Size = New System.Drawing.Size(49, 20)
        Me.txtCounty.TabIndex = 720
        Me.txtCounty.TabStop = False
        'cmdMain2
        Me.cmdMain2.Enabled = False
        Me.cmdMain2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMain2.Location = New System.Drawing.Point(378, 360)
        Me.cmdMain2.Name = "cmdMain2"
        Me.cmdMain2.Size = New System.Drawing.Size(150, 23)
        Me.cmdMain2.TabIndex = 871
        Me.cmdMain2.Text = "<<< --- Move to 'Main'"
        Me.cmdMain2.UseVisualStyleBackColor = True
        'rdoAllValue
        Me.rdoAllValue.AutoSize = True
        Me.rdoAllValue.BackColor = System.Drawing.Color.Transparent
        Me.rdoAllValue.Checked = True
        Me.rdoAllValue.Location = New System.Drawing.Point(5, 54)
        Me.rdoAllValue.Name = "rdoAllValue"
        Me.rdoAllValue.Size = New System.Drawing.Size(71, 17)
        Me.rdoAllValue.TabIndex = 2
        Me.rdoAllValue.TabStop = True
        Me.rdoAllValue.Text = "All Values"
        Me.rdoAllValue.UseVisualStyleBackColor = False
        'Label9
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Red
        Me.Label9.Location = New System.Drawing.Point(343, 102)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(214, 20)
        Me.Label9.TabIndex = 870
        Me.Label9.Text = "Corporation"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lstCorporation
        Me.lstCorporation.BackColor = System.Drawing.SystemColors.Window
        Me.lstCorporation.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstCorporation.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstCorporation.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstCorporation.ItemHeight = 14
        Me.lstCorporation.Location = New System.Drawing.Point(343, 126)
        Me.lstCorporation.Name = "lstCorporation"
        Me.lstCorporation.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstCorporation.Size = New System.Drawing.Size(214, 214)
        Me.lstCorporation.Sorted = True
        Me.lstCorporation.TabIndex = 869
        Me.lstCorporation.TabStop = False
        'rdoBelow
        Me.rdoBelow.AutoSize = True
        Me.rdoBelow.BackColor = System.Drawing.Color.Transparent
        Me.rdoBelow.Location = New System.Drawing.Point(5, 31)
        Me.rdoBelow.Name = "rdoBelow"
        Me.rdoBelow.Size = New System.Drawing.Size(84, 17)
        Me.rdoBelow.TabIndex = 1
        Me.rdoBelow.Text = "Below Value"
        Me.rdoBelow.UseVisualStyleBackColor = False
        'rdoAbove
        Me.rdoAbove.AutoSize = True
        Me.rdoAbove.BackColor = System.Drawing.Color.Transparent
        Me.rdoAbove.Location = New System.Drawing.Point(5, 8)
        Me.rdoAbove.Name = "rdoAbove"
        Me.rdoAbove.Size = New System.Drawing.Size(86, 17)
        Me.rdoAbove.TabIndex = 0
        Me.rdoAbove.Text = "Above Value"
        Me.rdoAbove.UseVisualStyleBackColor = False
        'chkCorporate
        Me.chkCorporate.AutoSize = True
        Me.chkCorporate.BackColor = System.Drawing.Color.Transparent
        Me.chkCorporate.Location = New System.Drawing.Point(236, 136)
        Me.chkCorporate.Name = "chkCorporate"
        Me.chkCorporate.Size = New System.Drawing.Size(96, 17)
        Me.chkCorporate.TabIndex = 868
        Me.chkCorporate.Text = "Only Corporate"
        Me.chkCorporate.UseVisualStyleBackColor = False
        'chkSkipped
        Me.chkSkipped.AutoSize = True
        Me.chkSkipped.BackColor = System.Drawing.Color.Transparent
        Me.chkSkipped.Location = New System.Drawing.Point(236, 113)
        Me.chkSkipped.Name = "chkSkipped"
        Me.chkSkipped.Size = New System.Drawing.Size(89, 17)
        Me.chkSkipped.TabIndex = 867
        Me.chkSkipped.Text = "Only Skipped"
        Me.chkSkipped.UseVisualStyleBackColor = False
        'rdoAllCounty
        Me.rdoAllCounty.AutoSize = True
        Me.rdoAllCounty.BackColor = System.Drawing.Color.Transparent
        Me.rdoAllCounty.Checked = True
        Me.rdoAllCounty.Location = New System.Drawing.Point(5, 31)
        Me.rdoAllCounty.Name = "rdoAllCounty"
        Me.rdoAllCounty.Size = New System.Drawing.Size(80, 17)
        Me.rdoAllCounty.TabIndex = 2
        Me.rdoAllCounty.TabStop = True
        Me.rdoAllCounty.Text = "All Counties"
        Me.rdoAllCounty.UseVisualStyleBackColor = False
        'cmdCorporate
        Me.cmdCorporate.Enabled = False
        Me.cmdCorporate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCorporate.Location = New System.Drawing.Point(231, 195)
        Me.cmdCorporate.Name = "cmdCorporate"
        Me.cmdCorporate.Size = New System.Drawing.Size(80, 54)
        Me.cmdCorporate.TabIndex = 866
        Me.cmdCorporate.Text = "Move to 'Corporate' --- >>>"
        Me.cmdCorporate.UseVisualStyleBackColor = True
        'cmdProcDone
        Me.cmdProcDone.BackColor = System.Drawing.SystemColors.Control
        Me.cmdProcDone.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdProcDone.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdProcDone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdProcDone.Location = New System.Drawing.Point(231, 645)
        Me.cmdProcDone.Name = "cmdProcDone"
        Me.cmdProcDone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdProcDone.Size = New System.Drawing.Size(240, 31)
        Me.cmdProcDone.TabIndex = 865
        Me.cmdProcDone.TabStop = False
        Me.cmdProcDone.Text = "Pre-Process for Later"
        Me.cmdProcDone.UseVisualStyleBackColor = True
        'Panel2
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.txtCounty)
        Me.Panel2.Controls.Add(Me.rdoAllCounty)
        Me.Panel2.Controls.Add(Me.rdoCounty)
        Me.Panel2.Location = New System.Drawing.Point(453, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(183, 62)
        Me.Panel2.TabIndex = 859
        'cmdProcessSkip
        Me.cmdProcessSkip.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdProcessSkip.Location = New System.Drawing.Point(597, 389)
        Me.cmdProcessSkip.Name = "cmdProcessSkip"
        Me.cmdProcessSkip.Size = New System.Drawing.Size(150, 23)
        Me.cmdProcessSkip.TabIndex = 862
        Me.cmdProcessSkip.Text = "Process Skip"
        Me.cmdProcessSkip.UseVisualStyleBackColor = True
        'Panel3
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.Line6)
        Me.Panel3.Controls.Add(Me.txtDateEnd)
        Me.Panel3.Controls.Add(Me.rdoBetween)
        Me.Panel3.Controls.Add(Me.txtDateStart)
        Me.Panel3.Controls.Add(Me.rdoBefore)
        Me.Panel3.Controls.Add(Me.txtDate)
        Me.Panel3.Controls.Add(Me.rdoAllDates)
        Me.Panel3.Controls.Add(Me.rdoAfter)
        Me.Panel3.Location = New System.Drawing.Point(652, 4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(218, 91)
        Me.Panel3.TabIndex = 860
        'chkProcDone
        Me.chkProcDone.AutoSize = True
        Me.chkProcDone.BackColor = System.Drawing.Color.Transparent
        Me.chkProcDone.Location = New System.Drawing.Point(236, 159)
        Me.chkProcDone.Name = "chkProcDone"
        Me.chkProcDone.Size = New System.Drawing.Size(107, 17)
        Me.chkProcDone.TabIndex = 864
        Me.chkProcDone.Text = "Only Pre-Process"
        Me.chkProcDone.UseVisualStyleBackColor = False
        'cmdProcessDelete
        Me.cmdProcessDelete.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdProcessDelete.Location = New System.Drawing.Point(820, 389)
        Me.cmdProcessDelete.Name = "cmdProcessDelete"
        Me.cmdProcessDelete.Size = New System.Drawing.Size(150, 23)
        Me.cmdProcessDelete.TabIndex = 863
        Me.cmdProcessDelete.Text = "Process Delete"
        Me.cmdProcessDelete.UseVisualStyleBackColor = True
        'chkMulti
        Me.chkMulti.AutoSize = True
        Me.chkMulti.BackColor = System.Drawing.Color.Transparent
        Me.chkMulti.Checked = True
        Me.chkMulti.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMulti.Location = New System.Drawing.Point(236, 90)
        Me.chkMulti.Name = "chkMulti"
        Me.chkMulti.Size = New System.Drawing.Size(126, 17)
        Me.chkMulti.TabIndex = 861
        Me.chkMulti.Text = "Only Multi Judgments"
        Me.chkMulti.UseVisualStyleBackColor = False
        'Panel1
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel1.Controls.Add(Me.txtValue)
        Me.Panel1.Controls.Add(Me.rdoAllValue)
        Me.Panel1.Controls.Add(Me.rdoBelow)
        Me.Panel1.Controls.Add(Me.rdoAbove)
        Me.Panel1.Location = New System.Drawing.Point(231, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(201, 80)
        Me.Panel1.TabIndex = 858
        'TextBox1
        Me.TextBox1.Location = New System.Drawing.Point(502, 428)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(100, 20)
        Me.TextBox1.TabIndex = 857
        Me.TextBox1.TabStop = False
        Me.TextBox1.Visible = False
        'Label8
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(372, 620)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(59, 13)
        Me.Label8.TabIndex = 856
        Me.Label8.Text = "Processing"
        'cmdProcess
        Me.cmdProcess.BackColor = System.Drawing.SystemColors.Control
        Me.cmdProcess.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdProcess.Enabled = False
        Me.cmdProcess.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdProcess.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdProcess.Location = New System.Drawing.Point(485, 645)
        Me.cmdProcess.Name = "cmdProcess"
        Me.cmdProcess.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdProcess.Size = New System.Drawing.Size(240, 31)
        Me.cmdProcess.TabIndex = 855
        Me.cmdProcess.TabStop = False
        Me.cmdProcess.Text = "Process for Mail Merge"
        Me.cmdProcess.UseVisualStyleBackColor = True
        'cmdMain1
        Me.cmdMain1.Enabled = False
        Me.cmdMain1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMain1.Location = New System.Drawing.Point(820, 360)
        Me.cmdMain1.Name = "cmdMain1"
        Me.cmdMain1.Size = New System.Drawing.Size(150, 23)
        Me.cmdMain1.TabIndex = 854
        Me.cmdMain1.Text = "<<< --- Move to 'Main'"
        Me.cmdMain1.UseVisualStyleBackColor = True
        'cmdMain
        Me.cmdMain.Enabled = False
        Me.cmdMain.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMain.Location = New System.Drawing.Point(597, 360)
        Me.cmdMain.Name = "cmdMain"
        Me.cmdMain.Size = New System.Drawing.Size(150, 23)
        Me.cmdMain.TabIndex = 853
        Me.cmdMain.Text = "<<< --- Move to 'Main'"
        Me.cmdMain.UseVisualStyleBackColor = True
        'Label7
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(6, 87)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(220, 20)
        Me.Label7.TabIndex = 852
        Me.Label7.Text = "Main List"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label6
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(782, 102)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(214, 20)
        Me.Label6.TabIndex = 851
        Me.Label6.Text = "Delete"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label4
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(562, 102)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(214, 20)
        Me.Label4.TabIndex = 850
        Me.Label4.Text = "Skip"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lstDelete
        Me.lstDelete.BackColor = System.Drawing.SystemColors.Window
        Me.lstDelete.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstDelete.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstDelete.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstDelete.ItemHeight = 14
        Me.lstDelete.Location = New System.Drawing.Point(782, 126)
        Me.lstDelete.Name = "lstDelete"
        Me.lstDelete.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstDelete.Size = New System.Drawing.Size(214, 214)
        Me.lstDelete.Sorted = True
        Me.lstDelete.TabIndex = 849
        Me.lstDelete.TabStop = False
        'lstSkip
        Me.lstSkip.BackColor = System.Drawing.SystemColors.Window
        Me.lstSkip.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstSkip.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstSkip.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstSkip.ItemHeight = 14
        Me.lstSkip.Location = New System.Drawing.Point(562, 126)
        Me.lstSkip.Name = "lstSkip"
        Me.lstSkip.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstSkip.Size = New System.Drawing.Size(214, 214)
        Me.lstSkip.Sorted = True
        Me.lstSkip.TabIndex = 848
        Me.lstSkip.TabStop = False
        'cmdSkip
        Me.cmdSkip.Enabled = False
        Me.cmdSkip.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSkip.Location = New System.Drawing.Point(231, 273)
        Me.cmdSkip.Name = "cmdSkip"
        Me.cmdSkip.Size = New System.Drawing.Size(105, 38)
        Me.cmdSkip.TabIndex = 847
        Me.cmdSkip.Text = "Move to 'Skip' --- >>>"
        Me.cmdSkip.UseVisualStyleBackColor = True
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(14, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(150, 13)
        Me.Label3.TabIndex = 846
        Me.Label3.Text = "Number of Accounts to Solicit:"
        'cmdDelete
        Me.cmdDelete.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDelete.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDelete.Enabled = False
        Me.cmdDelete.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelete.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDelete.Location = New System.Drawing.Point(231, 345)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDelete.Size = New System.Drawing.Size(105, 38)
        Me.cmdDelete.TabIndex = 845
        Me.cmdDelete.TabStop = False
        Me.cmdDelete.Text = "Move to 'Delete' --- >>>"
        Me.cmdDelete.UseVisualStyleBackColor = False
        'cmdSave
        Me.cmdSave.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSave.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSave.Enabled = False
        Me.cmdSave.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSave.Location = New System.Drawing.Point(345, 428)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSave.Size = New System.Drawing.Size(103, 31)
        Me.cmdSave.TabIndex = 844
        Me.cmdSave.TabStop = False
        Me.cmdSave.Text = "Save"
        Me.cmdSave.UseVisualStyleBackColor = True
        'lblJCIdNumber
        Me.lblJCIdNumber.AutoSize = True
        Me.lblJCIdNumber.BackColor = System.Drawing.Color.Transparent
        Me.lblJCIdNumber.Location = New System.Drawing.Point(236, 428)
        Me.lblJCIdNumber.Name = "lblJCIdNumber"
        Me.lblJCIdNumber.Size = New System.Drawing.Size(65, 13)
        Me.lblJCIdNumber.TabIndex = 843
        Me.lblJCIdNumber.Text = "JCIdNumber"
        Me.lblJCIdNumber.Visible = False
        'txtJCIdNumber
        Me.txtJCIdNumber.Location = New System.Drawing.Point(239, 444)
        Me.txtJCIdNumber.Name = "txtJCIdNumber"
        Me.txtJCIdNumber.Size = New System.Drawing.Size(100, 20)
        Me.txtJCIdNumber.TabIndex = 842
        Me.txtJCIdNumber.TabStop = False
        Me.txtJCIdNumber.Visible = False
        'lblJDIdNumber
        Me.lblJDIdNumber.AutoSize = True
        Me.lblJDIdNumber.BackColor = System.Drawing.Color.Transparent
        Me.lblJDIdNumber.Location = New System.Drawing.Point(597, 519)
        Me.lblJDIdNumber.Name = "lblJDIdNumber"
        Me.lblJDIdNumber.Size = New System.Drawing.Size(66, 13)
        Me.lblJDIdNumber.TabIndex = 841
        Me.lblJDIdNumber.Text = "JDIdNumber"
        Me.lblJDIdNumber.Visible = False
        'txtJDIdNumber
        Me.txtJDIdNumber.Location = New System.Drawing.Point(600, 535)
        Me.txtJDIdNumber.Name = "txtJDIdNumber"
        Me.txtJDIdNumber.Size = New System.Drawing.Size(100, 20)
        Me.txtJDIdNumber.TabIndex = 840
        Me.txtJDIdNumber.TabStop = False
        Me.txtJDIdNumber.Visible = False
        'lblRenewalLienDate
        Me.lblRenewalLienDate.AutoSize = True
        Me.lblRenewalLienDate.BackColor = System.Drawing.Color.Transparent
        Me.lblRenewalLienDate.Location = New System.Drawing.Point(482, 561)
        Me.lblRenewalLienDate.Name = "lblRenewalLienDate"
        Me.lblRenewalLienDate.Size = New System.Drawing.Size(98, 13)
        Me.lblRenewalLienDate.TabIndex = 839
        Me.lblRenewalLienDate.Text = "Renewal Lien Date"
        'Label5
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(732, 426)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(270, 20)
        Me.Label5.TabIndex = 838
        Me.Label5.Text = "Debtor Information"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label2
        Me.Label2.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label2.Location = New System.Drawing.Point(732, 512)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(270, 3)
        Me.Label2.TabIndex = 837
        Me.Label2.Text = "a"
        'Label62
        Me.Label62.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label62.Location = New System.Drawing.Point(8, 512)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(270, 3)
        Me.Label62.TabIndex = 836
        Me.Label62.Text = "a"
        'lblRenewalDate
        Me.lblRenewalDate.AutoSize = True
        Me.lblRenewalDate.BackColor = System.Drawing.Color.Transparent
        Me.lblRenewalDate.Location = New System.Drawing.Point(482, 519)
        Me.lblRenewalDate.Name = "lblRenewalDate"
        Me.lblRenewalDate.Size = New System.Drawing.Size(75, 13)
        Me.lblRenewalDate.TabIndex = 835
        Me.lblRenewalDate.Text = "Renewal Date"
        'lblLienDate
        Me.lblLienDate.AutoSize = True
        Me.lblLienDate.BackColor = System.Drawing.Color.Transparent
        Me.lblLienDate.Location = New System.Drawing.Point(342, 561)
        Me.lblLienDate.Name = "lblLienDate"
        Me.lblLienDate.Size = New System.Drawing.Size(53, 13)
        Me.lblLienDate.TabIndex = 834
        Me.lblLienDate.Text = "Lien Date"
        'lblAwardAmount
        Me.lblAwardAmount.AutoSize = True
        Me.lblAwardAmount.BackColor = System.Drawing.Color.Transparent
        Me.lblAwardAmount.Location = New System.Drawing.Point(578, 467)
        Me.lblAwardAmount.Name = "lblAwardAmount"
        Me.lblAwardAmount.Size = New System.Drawing.Size(76, 13)
        Me.lblAwardAmount.TabIndex = 833
        Me.lblAwardAmount.Text = "Award Amount"
        'lblJCName
        Me.lblJCName.AutoSize = True
        Me.lblJCName.BackColor = System.Drawing.Color.Transparent
        Me.lblJCName.Location = New System.Drawing.Point(8, 519)
        Me.lblJCName.Name = "lblJCName"
        Me.lblJCName.Size = New System.Drawing.Size(50, 13)
        Me.lblJCName.TabIndex = 832
        Me.lblJCName.Text = "JC Name"
        'lblJCAddress
        Me.lblJCAddress.AutoSize = True
        Me.lblJCAddress.BackColor = System.Drawing.Color.Transparent
        Me.lblJCAddress.Location = New System.Drawing.Point(8, 561)
        Me.lblJCAddress.Name = "lblJCAddress"
        Me.lblJCAddress.Size = New System.Drawing.Size(60, 13)
        Me.lblJCAddress.TabIndex = 831
        Me.lblJCAddress.Text = "JC Address"
        'lblJCCity
        Me.lblJCCity.AutoSize = True
        Me.lblJCCity.BackColor = System.Drawing.Color.Transparent
        Me.lblJCCity.Location = New System.Drawing.Point(8, 603)
        Me.lblJCCity.Name = "lblJCCity"
        Me.lblJCCity.Size = New System.Drawing.Size(39, 13)
        Me.lblJCCity.TabIndex = 830
        Me.lblJCCity.Text = "JC City"
        'lblJCState
        Me.lblJCState.AutoSize = True
        Me.lblJCState.BackColor = System.Drawing.Color.Transparent
        Me.lblJCState.Location = New System.Drawing.Point(205, 603)
        Me.lblJCState.Name = "lblJCState"
        Me.lblJCState.Size = New System.Drawing.Size(47, 13)
        Me.lblJCState.TabIndex = 829
        Me.lblJCState.Text = "JC State"
        'lblJDNameLine2Notes
        Me.lblJDNameLine2Notes.AutoSize = True
        Me.lblJDNameLine2Notes.BackColor = System.Drawing.Color.Transparent
        Me.lblJDNameLine2Notes.Location = New System.Drawing.Point(732, 467)
        Me.lblJDNameLine2Notes.Name = "lblJDNameLine2Notes"
        Me.lblJDNameLine2Notes.Size = New System.Drawing.Size(247, 13)
        Me.lblJDNameLine2Notes.TabIndex = 828
        Me.lblJDNameLine2Notes.Text = "Extra Address or Name Info / Add Below if Needed"
        'lblJDState
        Me.lblJDState.AutoSize = True
        Me.lblJDState.BackColor = System.Drawing.Color.Transparent
        Me.lblJDState.Location = New System.Drawing.Point(929, 603)
        Me.lblJDState.Name = "lblJDState"
        Me.lblJDState.Size = New System.Drawing.Size(48, 13)
        Me.lblJDState.TabIndex = 827
        Me.lblJDState.Text = "JD State"
        'lblJDCity
        Me.lblJDCity.AutoSize = True
        Me.lblJDCity.BackColor = System.Drawing.Color.Transparent
        Me.lblJDCity.Location = New System.Drawing.Point(732, 603)
        Me.lblJDCity.Name = "lblJDCity"
        Me.lblJDCity.Size = New System.Drawing.Size(40, 13)
        Me.lblJDCity.TabIndex = 826
        Me.lblJDCity.Text = "JD City"
        'lblCaseNumber
        Me.lblCaseNumber.AutoSize = True
        Me.lblCaseNumber.BackColor = System.Drawing.Color.Transparent
        Me.lblCaseNumber.Location = New System.Drawing.Point(342, 467)
        Me.lblCaseNumber.Name = "lblCaseNumber"
        Me.lblCaseNumber.Size = New System.Drawing.Size(71, 13)
        Me.lblCaseNumber.TabIndex = 824
        Me.lblCaseNumber.Text = "Case Number"
        'lblJCPhone
        Me.lblJCPhone.AutoSize = True
        Me.lblJCPhone.BackColor = System.Drawing.Color.Transparent
        Me.lblJCPhone.Location = New System.Drawing.Point(95, 645)
        Me.lblJCPhone.Name = "lblJCPhone"
        Me.lblJCPhone.Size = New System.Drawing.Size(53, 13)
        Me.lblJCPhone.TabIndex = 825
        Me.lblJCPhone.Text = "JC Phone"
        'Label10
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(8, 426)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(270, 20)
        Me.Label10.TabIndex = 823
        Me.Label10.Text = "Creditor Information"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lblJCZip
        Me.lblJCZip.AutoSize = True
        Me.lblJCZip.BackColor = System.Drawing.Color.Transparent
        Me.lblJCZip.Location = New System.Drawing.Point(8, 645)
        Me.lblJCZip.Name = "lblJCZip"
        Me.lblJCZip.Size = New System.Drawing.Size(37, 13)
        Me.lblJCZip.TabIndex = 822
        Me.lblJCZip.Text = "JC Zip"
        'lblJDZip
        Me.lblJDZip.AutoSize = True
        Me.lblJDZip.BackColor = System.Drawing.Color.Transparent
        Me.lblJDZip.Location = New System.Drawing.Point(732, 645)
        Me.lblJDZip.Name = "lblJDZip"
        Me.lblJDZip.Size = New System.Drawing.Size(38, 13)
        Me.lblJDZip.TabIndex = 821
        Me.lblJDZip.Text = "JD Zip"
        'lblJDAddress
        Me.lblJDAddress.AutoSize = True
        Me.lblJDAddress.BackColor = System.Drawing.Color.Transparent
        Me.lblJDAddress.Location = New System.Drawing.Point(732, 561)
        Me.lblJDAddress.Name = "lblJDAddress"
        Me.lblJDAddress.Size = New System.Drawing.Size(61, 13)
        Me.lblJDAddress.TabIndex = 820
        Me.lblJDAddress.Text = "JD Address"
        'lblJDName
        Me.lblJDName.AutoSize = True
        Me.lblJDName.BackColor = System.Drawing.Color.Transparent
        Me.lblJDName.Location = New System.Drawing.Point(732, 519)
        Me.lblJDName.Name = "lblJDName"
        Me.lblJDName.Size = New System.Drawing.Size(51, 13)
        Me.lblJDName.TabIndex = 819
        Me.lblJDName.Text = "JD Name"
        'lblJDPhone
        Me.lblJDPhone.AutoSize = True
        Me.lblJDPhone.BackColor = System.Drawing.Color.Transparent
        Me.lblJDPhone.Location = New System.Drawing.Point(818, 645)
        Me.lblJDPhone.Name = "lblJDPhone"
        Me.lblJDPhone.Size = New System.Drawing.Size(54, 13)
        Me.lblJDPhone.TabIndex = 818
        Me.lblJDPhone.Text = "JD Phone"
        'lblAwardDate
        Me.lblAwardDate.AutoSize = True
        Me.lblAwardDate.BackColor = System.Drawing.Color.Transparent
        Me.lblAwardDate.Location = New System.Drawing.Point(342, 519)
        Me.lblAwardDate.Name = "lblAwardDate"
        Me.lblAwardDate.Size = New System.Drawing.Size(63, 13)
        Me.lblAwardDate.TabIndex = 817
        Me.lblAwardDate.Text = "Award Date"
        'lblAutoNumber
        Me.lblAutoNumber.AutoSize = True
        Me.lblAutoNumber.BackColor = System.Drawing.Color.Transparent
        Me.lblAutoNumber.Location = New System.Drawing.Point(597, 561)
        Me.lblAutoNumber.Name = "lblAutoNumber"
        Me.lblAutoNumber.Size = New System.Drawing.Size(66, 13)
        Me.lblAutoNumber.TabIndex = 816
        Me.lblAutoNumber.Text = "AutoNumber"
        Me.lblAutoNumber.Visible = False
        'lblJCNameLine2Notes
        Me.lblJCNameLine2Notes.AutoSize = True
        Me.lblJCNameLine2Notes.BackColor = System.Drawing.Color.Transparent
        Me.lblJCNameLine2Notes.Location = New System.Drawing.Point(8, 467)
        Me.lblJCNameLine2Notes.Name = "lblJCNameLine2Notes"
        Me.lblJCNameLine2Notes.Size = New System.Drawing.Size(247, 13)
        Me.lblJCNameLine2Notes.TabIndex = 815
        Me.lblJCNameLine2Notes.Text = "Extra Address or Name Info / Add Below if Needed"
        'txtJCName
        Me.txtJCName.Enabled = False
        Me.txtJCName.Location = New System.Drawing.Point(8, 535)
        Me.txtJCName.MaxLength = 102
        Me.txtJCName.Name = "txtJCName"
        Me.txtJCName.Size = New System.Drawing.Size(250, 20)
        Me.txtJCName.TabIndex = 791
        'txtJCAddress
        Me.txtJCAddress.Enabled = False
        Me.txtJCAddress.Location = New System.Drawing.Point(8, 577)
        Me.txtJCAddress.MaxLength = 60
        Me.txtJCAddress.Name = "txtJCAddress"
        Me.txtJCAddress.Size = New System.Drawing.Size(270, 20)
        Me.txtJCAddress.TabIndex = 792
        'txtJCCity
        Me.txtJCCity.Enabled = False
        Me.txtJCCity.Location = New System.Drawing.Point(8, 619)
        Me.txtJCCity.MaxLength = 40
        Me.txtJCCity.Name = "txtJCCity"
        Me.txtJCCity.Size = New System.Drawing.Size(175, 20)
        Me.txtJCCity.TabIndex = 793
        'txtJCState
        Me.txtJCState.Enabled = False
        Me.txtJCState.Location = New System.Drawing.Point(205, 619)
        Me.txtJCState.MaxLength = 2
        Me.txtJCState.Name = "txtJCState"
        Me.txtJCState.Size = New System.Drawing.Size(27, 20)
        Me.txtJCState.TabIndex = 794
        'txtJCZip
        Me.txtJCZip.Enabled = False
        Me.txtJCZip.Location = New System.Drawing.Point(8, 661)
        Me.txtJCZip.MaxLength = 10
        Me.txtJCZip.Name = "txtJCZip"
        Me.txtJCZip.Size = New System.Drawing.Size(65, 20)
        Me.txtJCZip.TabIndex = 795
        'txtJCNameLine2Notes
        Me.txtJCNameLine2Notes.Enabled = False
        Me.txtJCNameLine2Notes.Location = New System.Drawing.Point(8, 483)
        Me.txtJCNameLine2Notes.MaxLength = 102
        Me.txtJCNameLine2Notes.Name = "txtJCNameLine2Notes"
        Me.txtJCNameLine2Notes.Size = New System.Drawing.Size(250, 20)
        Me.txtJCNameLine2Notes.TabIndex = 790
        'txtJDState
        Me.txtJDState.Enabled = False
        Me.txtJDState.Location = New System.Drawing.Point(929, 619)
        Me.txtJDState.MaxLength = 2
        Me.txtJDState.Name = "txtJDState"
        Me.txtJDState.Size = New System.Drawing.Size(27, 20)
        Me.txtJDState.TabIndex = 807
        'txtJDCity
        Me.txtJDCity.Enabled = False
        Me.txtJDCity.Location = New System.Drawing.Point(732, 619)
        Me.txtJDCity.MaxLength = 40
        Me.txtJDCity.Name = "txtJDCity"
        Me.txtJDCity.Size = New System.Drawing.Size(175, 20)
        Me.txtJDCity.TabIndex = 806
        'txtJDAddress
        Me.txtJDAddress.Enabled = False
        Me.txtJDAddress.Location = New System.Drawing.Point(732, 577)
        Me.txtJDAddress.MaxLength = 60
        Me.txtJDAddress.Name = "txtJDAddress"
        Me.txtJDAddress.Size = New System.Drawing.Size(270, 20)
        Me.txtJDAddress.TabIndex = 805
        'txtJDName
        Me.txtJDName.Enabled = False
        Me.txtJDName.Location = New System.Drawing.Point(732, 535)
        Me.txtJDName.MaxLength = 102
        Me.txtJDName.Name = "txtJDName"
        Me.txtJDName.Size = New System.Drawing.Size(250, 20)
        Me.txtJDName.TabIndex = 804
        'txtJDPhone
        Me.txtJDPhone.Enabled = False
        Me.txtJDPhone.Location = New System.Drawing.Point(818, 661)
        Me.txtJDPhone.MaxLength = 17
        Me.txtJDPhone.Name = "txtJDPhone"
        Me.txtJDPhone.Size = New System.Drawing.Size(120, 20)
        Me.txtJDPhone.TabIndex = 809
        'txtCaseNumber
        Me.txtCaseNumber.Enabled = False
        Me.txtCaseNumber.Location = New System.Drawing.Point(342, 483)
        Me.txtCaseNumber.MaxLength = 30
        Me.txtCaseNumber.Name = "txtCaseNumber"
        Me.txtCaseNumber.ReadOnly = True
        Me.txtCaseNumber.Size = New System.Drawing.Size(170, 20)
        Me.txtCaseNumber.TabIndex = 797
        'txtJCPhone
        Me.txtJCPhone.Enabled = False
        Me.txtJCPhone.Location = New System.Drawing.Point(95, 661)
        Me.txtJCPhone.MaxLength = 17
        Me.txtJCPhone.Name = "txtJCPhone"
        Me.txtJCPhone.Size = New System.Drawing.Size(120, 20)
        Me.txtJCPhone.TabIndex = 796
        'txtJDNameLine2Notes
        Me.txtJDNameLine2Notes.Enabled = False
        Me.txtJDNameLine2Notes.Location = New System.Drawing.Point(732, 483)
        Me.txtJDNameLine2Notes.MaxLength = 102
        Me.txtJDNameLine2Notes.Name = "txtJDNameLine2Notes"
        Me.txtJDNameLine2Notes.Size = New System.Drawing.Size(250, 20)
        Me.txtJDNameLine2Notes.TabIndex = 803
        'txtJDZip
        Me.txtJDZip.Enabled = False
        Me.txtJDZip.Location = New System.Drawing.Point(732, 661)
        Me.txtJDZip.MaxLength = 10
        Me.txtJDZip.Name = "txtJDZip"
        Me.txtJDZip.Size = New System.Drawing.Size(65, 20)
        Me.txtJDZip.TabIndex = 808
        'txtRenewalDate
        Me.txtRenewalDate.Enabled = False
        Me.txtRenewalDate.Location = New System.Drawing.Point(482, 535)
        Me.txtRenewalDate.Name = "txtRenewalDate"
        Me.txtRenewalDate.ReadOnly = True
        Me.txtRenewalDate.Size = New System.Drawing.Size(100, 20)
        Me.txtRenewalDate.TabIndex = 800
        'txtLienDate
        Me.txtLienDate.Enabled = False
        Me.txtLienDate.Location = New System.Drawing.Point(342, 577)
        Me.txtLienDate.Name = "txtLienDate"
        Me.txtLienDate.ReadOnly = True
        Me.txtLienDate.Size = New System.Drawing.Size(100, 20)
        Me.txtLienDate.TabIndex = 801
        'txtAwardAmount
        Me.txtAwardAmount.Enabled = False
        Me.txtAwardAmount.Location = New System.Drawing.Point(578, 483)
        Me.txtAwardAmount.Name = "txtAwardAmount"
        Me.txtAwardAmount.ReadOnly = True
        Me.txtAwardAmount.Size = New System.Drawing.Size(100, 20)
        Me.txtAwardAmount.TabIndex = 798
        'txtAwardDate
        Me.txtAwardDate.Enabled = False
        Me.txtAwardDate.Location = New System.Drawing.Point(342, 535)
        Me.txtAwardDate.MaxLength = 10
        Me.txtAwardDate.Name = "txtAwardDate"
        Me.txtAwardDate.ReadOnly = True
        Me.txtAwardDate.Size = New System.Drawing.Size(100, 20)
        Me.txtAwardDate.TabIndex = 799
        'txtAutoNumber
        Me.txtAutoNumber.Location = New System.Drawing.Point(600, 577)
        Me.txtAutoNumber.Name = "txtAutoNumber"
        Me.txtAutoNumber.Size = New System.Drawing.Size(100, 20)
        Me.txtAutoNumber.TabIndex = 814
        Me.txtAutoNumber.TabStop = False
        Me.txtAutoNumber.Visible = False
        'txtRenewalLienDate
        Me.txtRenewalLienDate.Enabled = False
        Me.txtRenewalLienDate.Location = New System.Drawing.Point(482, 577)
        Me.txtRenewalLienDate.Name = "txtRenewalLienDate"
        Me.txtRenewalLienDate.ReadOnly = True
        Me.txtRenewalLienDate.Size = New System.Drawing.Size(100, 20)
        Me.txtRenewalLienDate.TabIndex = 802
        'txtSearch
        Me.txtSearch.Location = New System.Drawing.Point(14, 32)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(73, 20)
        Me.txtSearch.TabIndex = 813
        Me.txtSearch.TabStop = False
        'cmdSearch
        Me.cmdSearch.Location = New System.Drawing.Point(101, 32)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Size = New System.Drawing.Size(82, 23)
        Me.cmdSearch.TabIndex = 812
        Me.cmdSearch.TabStop = False
        Me.cmdSearch.Text = "Populate"
        Me.cmdSearch.UseVisualStyleBackColor = True
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(14, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 811
        Me.Label1.Text = "Label1"
        'lstMain
        Me.lstMain.BackColor = System.Drawing.SystemColors.Window
        Me.lstMain.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstMain.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstMain.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstMain.ItemHeight = 14
        Me.lstMain.Location = New System.Drawing.Point(6, 110)
        Me.lstMain.Name = "lstMain"
        Me.lstMain.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstMain.Size = New System.Drawing.Size(220, 256)
        Me.lstMain.Sorted = True
        Me.lstMain.TabIndex = 810
        Me.lstMain.TabStop = False
        'cmdExit
        Me.cmdExit.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdExit.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExit.Location = New System.Drawing.Point(876, 22)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdExit.Size = New System.Drawing.Size(109, 49)
        Me.cmdExit.TabIndex = 789
        Me.cmdExit.Text = "Close"
        Me.cmdExit.UseVisualStyleBackColor = True
        'FrmMDRecords
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackgroundImage = My.Resources.Resources.lgrey016
        Me.ClientSize = New System.Drawing.Size(1008, 704)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.cmdStats)
        Me.Controls.Add(Me.cmdGarrinix)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtBatchNumber)
        Me.Controls.Add(Me.txtByZip)
        Me.Controls.Add(Me.chkByZip)
        Me.Controls.Add(Me.cmdProcessCorporation)
        Me.Controls.Add(Me.cmdMain2)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.lstCorporation)
        Me.Controls.Add(Me.chkCorporate)
        Me.Controls.Add(Me.chkSkipped)
        Me.Controls.Add(Me.cmdCorporate)
        Me.Controls.Add(Me.cmdProcDone)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.cmdProcessSkip)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.chkProcDone)
        Me.Controls.Add(Me.cmdProcessDelete)
        Me.Controls.Add(Me.chkMulti)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.cmdProcess)
        Me.Controls.Add(Me.cmdMain1)
        Me.Controls.Add(Me.cmdMain)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lstDelete)
        Me.Controls.Add(Me.lstSkip)
        Me.Controls.Add(Me.cmdSkip)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.lblJCIdNumber)
        Me.Controls.Add(Me.txtJCIdNumber)
        Me.Controls.Add(Me.lblJDIdNumber)
        Me.Controls.Add(Me.txtJDIdNumber)
        Me.Controls.Add(Me.lblRenewalLienDate)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label62)
        Me.Controls.Add(Me.lblRenewalDate)
        Me.Controls.Add(Me.lblLienDate)
        Me.Controls.Add(Me.lblAwardAmount)
        Me.Controls.Add(Me.lblJCName)
        Me.Controls.Add(Me.lblJCAddress)
        Me.Controls.Add(Me.lblJCCity)
        Me.Controls.Add(Me.lblJCState)
        Me.Controls.Add(Me.lblJDNameLine2Notes)
        Me.Controls.Add(Me.lblJDState)
        Me.Controls.Add(Me.lblJDCity)
        Me.Controls.Add(Me.lblCaseNumber)
        Me.Controls.Add(Me.lblJCPhone)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.lblJCZip)
        Me.Controls.Add(Me.lblJDZip)
        Me.Controls.Add(Me.lblJDAddress)
        Me.Controls.Add(Me.lblJDName)
        Me.Controls.Add(Me.lblJDPhone)
        Me.Controls.Add(Me.lblAwardDate)
        Me.Controls.Add(Me.lblAutoNumber)
        Me.Controls.Add(Me.lblJCNameLine2Notes)
        Me.Controls.Add(Me.txtJCName)
        Me.Controls.Add(Me.txtJCAddress)
        Me.Controls.Add(Me.txtJCCity)
        Me.Controls.Add(Me.txtJCState)
        Me.Controls.Add(Me.txtJCZip)
        Me.Controls.Add(Me.txtJCNameLine2Notes)
        Me.Controls.Add(Me.txtJDState)
        Me.Controls.Add(Me.txtJDCity)
        Me.Controls.Add(Me.txtJDAddress)
        Me.Controls.Add(Me.txtJDName)
        Me.Controls.Add(Me.txtJDPhone)
        Me.Controls.Add(Me.txtCaseNumber)
        Me.Controls.Add(Me.txtJCPhone)
        Me.Controls.Add(Me.txtJDNameLine2Notes)
        Me.Controls.Add(Me.txtJDZip)
        Me.Controls.Add(Me.txtRenewalDate)
        Me.Controls.Add(Me.txtLienDate)
        Me.Controls.Add(Me.txtAwardAmount)
        Me.Controls.Add(Me.txtAwardDate)
        Me.Controls.Add(Me.txtAutoNumber)
        Me.Controls.Add(Me.txtRenewalLienDate)
        Me.Controls.Add(Me.txtSearch)
        Me.Controls.Add(Me.cmdSearch)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lstMain)
        Me.Controls.Add(Me.cmdExit)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "FrmMDRecords"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DraraFen - Maryland Data"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
