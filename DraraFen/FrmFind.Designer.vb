Partial Class FrmFind
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmFind))
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.lstResults = New System.Windows.Forms.ListBox()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.optEquals = New System.Windows.Forms.RadioButton()
        Me.optContains = New System.Windows.Forms.RadioButton()
        Me.cmdFind = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.optSSN = New System.Windows.Forms.RadioButton()
        Me.optCountyCourt = New System.Windows.Forms.RadioButton()
        Me.optCountyRes = New System.Windows.Forms.RadioButton()
        Me.optMemo = New System.Windows.Forms.RadioButton()
        Me.optEmail = New System.Windows.Forms.RadioButton()
        Me.optName = New System.Windows.Forms.RadioButton()
        Me.optLastName = New System.Windows.Forms.RadioButton()
        Me.optFirstName = New System.Windows.Forms.RadioButton()
        Me.optAddress = New System.Windows.Forms.RadioButton()
        Me.optCity = New System.Windows.Forms.RadioButton()
        Me.optState = New System.Windows.Forms.RadioButton()
        Me.optZip = New System.Windows.Forms.RadioButton()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.cmdFindPhone = New System.Windows.Forms.Button()
        Me.txtSearchPhone = New System.Windows.Forms.TextBox()
        Me.chkCase = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblMatchHeader = New System.Windows.Forms.Label()
        Me.lblMatches = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.lstDB = New System.Windows.Forms.ListBox()
        Me.lstWhoAssigned = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.chkSeeIndy = New System.Windows.Forms.CheckBox()
        Me.chkDefault = New System.Windows.Forms.CheckBox()
        Me.cmdReset = New System.Windows.Forms.Button()
        Me.chkAdmin = New System.Windows.Forms.CheckBox()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdExit.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExit.Location = New System.Drawing.Point(846, 20)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdExit.Size = New System.Drawing.Size(123, 49)
        Me.cmdExit.TabIndex = 3
        Me.cmdExit.Text = "Close"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(586, 101)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(241, 49)
        Me.Label10.TabIndex = 1471
        Me.Label10.Text = "Search Results"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label9.Location = New System.Drawing.Point(439, 98)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(536, 3)
        Me.Label9.TabIndex = 1470
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label49.Location = New System.Drawing.Point(439, 414)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(539, 3)
        Me.Label49.TabIndex = 1468
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label48.Location = New System.Drawing.Point(439, 150)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(536, 3)
        Me.Label48.TabIndex = 1467
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label47.Location = New System.Drawing.Point(439, 98)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(3, 319)
        Me.Label47.TabIndex = 1466
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label46.Location = New System.Drawing.Point(975, 98)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(3, 319)
        Me.Label46.TabIndex = 1465
        '
        'lstResults
        '
        Me.lstResults.BackColor = System.Drawing.SystemColors.Window
        Me.lstResults.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstResults.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstResults.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstResults.ItemHeight = 18
        Me.lstResults.Location = New System.Drawing.Point(444, 156)
        Me.lstResults.Name = "lstResults"
        Me.lstResults.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstResults.Size = New System.Drawing.Size(529, 238)
        Me.lstResults.Sorted = True
        Me.lstResults.TabIndex = 1464
        Me.lstResults.TabStop = False
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(21, 142)
        Me.txtSearch.MaxLength = 0
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(283, 20)
        Me.txtSearch.TabIndex = 1482
        Me.txtSearch.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.optEquals)
        Me.Panel1.Controls.Add(Me.optContains)
        Me.Panel1.Location = New System.Drawing.Point(21, 110)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(158, 26)
        Me.Panel1.TabIndex = 1483
        '
        'optEquals
        '
        Me.optEquals.AutoSize = True
        Me.optEquals.Location = New System.Drawing.Point(97, 3)
        Me.optEquals.Name = "optEquals"
        Me.optEquals.Size = New System.Drawing.Size(57, 17)
        Me.optEquals.TabIndex = 1
        Me.optEquals.Text = "Equals"
        Me.optEquals.UseVisualStyleBackColor = True
        '
        'optContains
        '
        Me.optContains.AutoSize = True
        Me.optContains.Checked = True
        Me.optContains.Location = New System.Drawing.Point(13, 3)
        Me.optContains.Name = "optContains"
        Me.optContains.Size = New System.Drawing.Size(66, 17)
        Me.optContains.TabIndex = 0
        Me.optContains.TabStop = True
        Me.optContains.Text = "Contains"
        Me.optContains.UseVisualStyleBackColor = True
        '
        'cmdFind
        '
        Me.cmdFind.BackColor = System.Drawing.SystemColors.Control
        Me.cmdFind.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdFind.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFind.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdFind.Location = New System.Drawing.Point(319, 133)
        Me.cmdFind.Name = "cmdFind"
        Me.cmdFind.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdFind.Size = New System.Drawing.Size(81, 33)
        Me.cmdFind.TabIndex = 1484
        Me.cmdFind.TabStop = False
        Me.cmdFind.Text = "Find"
        Me.cmdFind.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.optSSN)
        Me.Panel2.Controls.Add(Me.optCountyCourt)
        Me.Panel2.Controls.Add(Me.optCountyRes)
        Me.Panel2.Controls.Add(Me.optMemo)
        Me.Panel2.Controls.Add(Me.optEmail)
        Me.Panel2.Controls.Add(Me.optName)
        Me.Panel2.Controls.Add(Me.optLastName)
        Me.Panel2.Controls.Add(Me.optFirstName)
        Me.Panel2.Controls.Add(Me.optAddress)
        Me.Panel2.Controls.Add(Me.optCity)
        Me.Panel2.Controls.Add(Me.optState)
        Me.Panel2.Controls.Add(Me.optZip)
        Me.Panel2.Location = New System.Drawing.Point(21, 173)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(379, 94)
        Me.Panel2.TabIndex = 1485
        '
        'optSSN
        '
        Me.optSSN.AutoSize = True
        Me.optSSN.Location = New System.Drawing.Point(278, 10)
        Me.optSSN.Name = "optSSN"
        Me.optSSN.Size = New System.Drawing.Size(82, 17)
        Me.optSSN.TabIndex = 12
        Me.optSSN.Text = "Debtor SSN"
        Me.optSSN.UseVisualStyleBackColor = True
        '
        'optCountyCourt
        '
        Me.optCountyCourt.AutoSize = True
        Me.optCountyCourt.Location = New System.Drawing.Point(278, 37)
        Me.optCountyCourt.Name = "optCountyCourt"
        Me.optCountyCourt.Size = New System.Drawing.Size(92, 17)
        Me.optCountyCourt.TabIndex = 11
        Me.optCountyCourt.Text = "County - Court"
        Me.optCountyCourt.UseVisualStyleBackColor = True
        '
        'optCountyRes
        '
        Me.optCountyRes.AutoSize = True
        Me.optCountyRes.Location = New System.Drawing.Point(278, 64)
        Me.optCountyRes.Name = "optCountyRes"
        Me.optCountyRes.Size = New System.Drawing.Size(86, 17)
        Me.optCountyRes.TabIndex = 10
        Me.optCountyRes.Text = "County - Res"
        Me.optCountyRes.UseVisualStyleBackColor = True
        '
        'optMemo
        '
        Me.optMemo.AutoSize = True
        Me.optMemo.Location = New System.Drawing.Point(194, 64)
        Me.optMemo.Name = "optMemo"
        Me.optMemo.Size = New System.Drawing.Size(54, 17)
        Me.optMemo.TabIndex = 9
        Me.optMemo.Text = "Memo"
        Me.optMemo.UseVisualStyleBackColor = True
        '
        'optEmail
        '
        Me.optEmail.AutoSize = True
        Me.optEmail.Location = New System.Drawing.Point(96, 64)
        Me.optEmail.Name = "optEmail"
        Me.optEmail.Size = New System.Drawing.Size(50, 17)
        Me.optEmail.TabIndex = 8
        Me.optEmail.Text = "Email"
        Me.optEmail.UseVisualStyleBackColor = True
        '
        'optName
        '
        Me.optName.AutoSize = True
        Me.optName.Checked = True
        Me.optName.Location = New System.Drawing.Point(12, 10)
        Me.optName.Name = "optName"
        Me.optName.Size = New System.Drawing.Size(53, 17)
        Me.optName.TabIndex = 7
        Me.optName.TabStop = True
        Me.optName.Text = "Name"
        Me.optName.UseVisualStyleBackColor = True
        '
        'optLastName
        '
        Me.optLastName.AutoSize = True
        Me.optLastName.Location = New System.Drawing.Point(96, 10)
        Me.optLastName.Name = "optLastName"
        Me.optLastName.Size = New System.Drawing.Size(76, 17)
        Me.optLastName.TabIndex = 6
        Me.optLastName.Text = "Last Name"
        Me.optLastName.UseVisualStyleBackColor = True
        '
        'optFirstName
        '
        Me.optFirstName.AutoSize = True
        Me.optFirstName.Location = New System.Drawing.Point(194, 10)
        Me.optFirstName.Name = "optFirstName"
        Me.optFirstName.Size = New System.Drawing.Size(75, 17)
        Me.optFirstName.TabIndex = 5
        Me.optFirstName.Text = "First Name"
        Me.optFirstName.UseVisualStyleBackColor = True
        '
        'optAddress
        '
        Me.optAddress.AutoSize = True
        Me.optAddress.Location = New System.Drawing.Point(12, 37)
        Me.optAddress.Name = "optAddress"
        Me.optAddress.Size = New System.Drawing.Size(63, 17)
        Me.optAddress.TabIndex = 4
        Me.optAddress.Text = "Address"
        Me.optAddress.UseVisualStyleBackColor = True
        '
        'optCity
        '
        Me.optCity.AutoSize = True
        Me.optCity.Location = New System.Drawing.Point(96, 37)
        Me.optCity.Name = "optCity"
        Me.optCity.Size = New System.Drawing.Size(42, 17)
        Me.optCity.TabIndex = 3
        Me.optCity.Text = "City"
        Me.optCity.UseVisualStyleBackColor = True
        '
        'optState
        '
        Me.optState.AutoSize = True
        Me.optState.Location = New System.Drawing.Point(194, 37)
        Me.optState.Name = "optState"
        Me.optState.Size = New System.Drawing.Size(50, 17)
        Me.optState.TabIndex = 2
        Me.optState.Text = "State"
        Me.optState.UseVisualStyleBackColor = True
        '
        'optZip
        '
        Me.optZip.AutoSize = True
        Me.optZip.Location = New System.Drawing.Point(12, 64)
        Me.optZip.Name = "optZip"
        Me.optZip.Size = New System.Drawing.Size(40, 17)
        Me.optZip.TabIndex = 1
        Me.optZip.Text = "Zip"
        Me.optZip.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Red
        Me.Label16.Location = New System.Drawing.Point(420, 20)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(198, 49)
        Me.Label16.TabIndex = 1486
        Me.Label16.Text = "Find"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label1.Location = New System.Drawing.Point(12, 98)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(396, 3)
        Me.Label1.TabIndex = 1490
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label2.Location = New System.Drawing.Point(12, 277)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(396, 3)
        Me.Label2.TabIndex = 1489
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label4.Location = New System.Drawing.Point(12, 98)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(3, 182)
        Me.Label4.TabIndex = 1488
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label5.Location = New System.Drawing.Point(405, 98)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(3, 182)
        Me.Label5.TabIndex = 1487
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label3.Location = New System.Drawing.Point(140, 292)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(268, 3)
        Me.Label3.TabIndex = 1498
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label6.Location = New System.Drawing.Point(140, 370)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(268, 3)
        Me.Label6.TabIndex = 1497
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label7.Location = New System.Drawing.Point(140, 292)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(3, 79)
        Me.Label7.TabIndex = 1496
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label8.Location = New System.Drawing.Point(405, 292)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(3, 79)
        Me.Label8.TabIndex = 1495
        '
        'cmdFindPhone
        '
        Me.cmdFindPhone.BackColor = System.Drawing.SystemColors.Control
        Me.cmdFindPhone.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdFindPhone.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFindPhone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdFindPhone.Location = New System.Drawing.Point(316, 331)
        Me.cmdFindPhone.Name = "cmdFindPhone"
        Me.cmdFindPhone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdFindPhone.Size = New System.Drawing.Size(81, 33)
        Me.cmdFindPhone.TabIndex = 1493
        Me.cmdFindPhone.TabStop = False
        Me.cmdFindPhone.Text = "Find"
        Me.cmdFindPhone.UseVisualStyleBackColor = True
        '
        'txtSearchPhone
        '
        Me.txtSearchPhone.AcceptsReturn = True
        Me.txtSearchPhone.Location = New System.Drawing.Point(264, 339)
        Me.txtSearchPhone.MaxLength = 4
        Me.txtSearchPhone.Name = "txtSearchPhone"
        Me.txtSearchPhone.Size = New System.Drawing.Size(45, 20)
        Me.txtSearchPhone.TabIndex = 1491
        Me.txtSearchPhone.TabStop = False
        '
        'chkCase
        '
        Me.chkCase.AutoSize = True
        Me.chkCase.BackColor = System.Drawing.Color.Transparent
        Me.chkCase.Location = New System.Drawing.Point(216, 114)
        Me.chkCase.Name = "chkCase"
        Me.chkCase.Size = New System.Drawing.Size(96, 17)
        Me.chkCase.TabIndex = 1499
        Me.chkCase.TabStop = False
        Me.chkCase.Text = "Case Sensitive"
        Me.chkCase.UseVisualStyleBackColor = False
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(153, 297)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(246, 25)
        Me.Label11.TabIndex = 1500
        Me.Label11.Text = "Phone Search"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(145, 340)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(116, 13)
        Me.Label12.TabIndex = 1501
        Me.Label12.Text = "Last Four Digits:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label13.Location = New System.Drawing.Point(140, 323)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(268, 3)
        Me.Label13.TabIndex = 1502
        '
        'lblMatchHeader
        '
        Me.lblMatchHeader.BackColor = System.Drawing.Color.Transparent
        Me.lblMatchHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMatchHeader.Location = New System.Drawing.Point(448, 119)
        Me.lblMatchHeader.Name = "lblMatchHeader"
        Me.lblMatchHeader.Size = New System.Drawing.Size(72, 13)
        Me.lblMatchHeader.TabIndex = 1504
        Me.lblMatchHeader.Text = "Matches:"
        Me.lblMatchHeader.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMatches
        '
        Me.lblMatches.BackColor = System.Drawing.SystemColors.Info
        Me.lblMatches.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMatches.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMatches.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMatches.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMatches.Location = New System.Drawing.Point(522, 116)
        Me.lblMatches.Name = "lblMatches"
        Me.lblMatches.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMatches.Size = New System.Drawing.Size(45, 19)
        Me.lblMatches.TabIndex = 1503
        Me.lblMatches.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Cyan
        Me.Panel3.Controls.Add(Me.LinkLabel1)
        Me.Panel3.Controls.Add(Me.Label32)
        Me.Panel3.Controls.Add(Me.lstDB)
        Me.Panel3.Location = New System.Drawing.Point(304, 267)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(400, 159)
        Me.Panel3.TabIndex = 1545
        Me.Panel3.Visible = False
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
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.Location = New System.Drawing.Point(8, 37)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(384, 31)
        Me.Label32.TabIndex = 182
        Me.Label32.Text = "Select which database you want to look at:"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        'lstWhoAssigned
        '
        Me.lstWhoAssigned.BackColor = System.Drawing.SystemColors.Window
        Me.lstWhoAssigned.Enabled = False
        Me.lstWhoAssigned.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstWhoAssigned.FormattingEnabled = True
        Me.lstWhoAssigned.Location = New System.Drawing.Point(264, 52)
        Me.lstWhoAssigned.MaxDropDownItems = 20
        Me.lstWhoAssigned.Name = "lstWhoAssigned"
        Me.lstWhoAssigned.Size = New System.Drawing.Size(150, 24)
        Me.lstWhoAssigned.Sorted = True
        Me.lstWhoAssigned.TabIndex = 1659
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
        Me.Label15.Location = New System.Drawing.Point(302, 36)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(63, 14)
        Me.Label15.TabIndex = 1660
        Me.Label15.Text = "Select User"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label15.Visible = False
        '
        'chkSeeIndy
        '
        Me.chkSeeIndy.AutoSize = True
        Me.chkSeeIndy.BackColor = System.Drawing.Color.Transparent
        Me.chkSeeIndy.Enabled = False
        Me.chkSeeIndy.Location = New System.Drawing.Point(82, 56)
        Me.chkSeeIndy.Name = "chkSeeIndy"
        Me.chkSeeIndy.Size = New System.Drawing.Size(157, 17)
        Me.chkSeeIndy.TabIndex = 1658
        Me.chkSeeIndy.Text = "See Independent Collectors"
        Me.chkSeeIndy.UseVisualStyleBackColor = False
        Me.chkSeeIndy.Visible = False
        '
        'chkDefault
        '
        Me.chkDefault.AutoSize = True
        Me.chkDefault.BackColor = System.Drawing.Color.Transparent
        Me.chkDefault.Enabled = False
        Me.chkDefault.Location = New System.Drawing.Point(82, 16)
        Me.chkDefault.Name = "chkDefault"
        Me.chkDefault.Size = New System.Drawing.Size(156, 17)
        Me.chkDefault.TabIndex = 1657
        Me.chkDefault.Text = "Set Administrator as Default"
        Me.chkDefault.UseVisualStyleBackColor = False
        Me.chkDefault.Visible = False
        '
        'cmdReset
        '
        Me.cmdReset.AutoSize = True
        Me.cmdReset.BackColor = System.Drawing.SystemColors.Control
        Me.cmdReset.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdReset.Enabled = False
        Me.cmdReset.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdReset.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdReset.Location = New System.Drawing.Point(15, 30)
        Me.cmdReset.Name = "cmdReset"
        Me.cmdReset.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdReset.Size = New System.Drawing.Size(58, 28)
        Me.cmdReset.TabIndex = 1656
        Me.cmdReset.Text = "Reset"
        Me.cmdReset.UseVisualStyleBackColor = True
        Me.cmdReset.Visible = False
        '
        'chkAdmin
        '
        Me.chkAdmin.AutoSize = True
        Me.chkAdmin.BackColor = System.Drawing.Color.Transparent
        Me.chkAdmin.Enabled = False
        Me.chkAdmin.Location = New System.Drawing.Point(82, 36)
        Me.chkAdmin.Name = "chkAdmin"
        Me.chkAdmin.Size = New System.Drawing.Size(177, 17)
        Me.chkAdmin.TabIndex = 1655
        Me.chkAdmin.Text = "Administrator – See all Accounts"
        Me.chkAdmin.UseVisualStyleBackColor = False
        Me.chkAdmin.Visible = False
        '
        'FrmFind
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackgroundImage = My.Resources.Resources.lgrey016
        Me.ClientSize = New System.Drawing.Size(1008, 704)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.chkSeeIndy)
        Me.Controls.Add(Me.chkDefault)
        Me.Controls.Add(Me.cmdReset)
        Me.Controls.Add(Me.chkAdmin)
        Me.Controls.Add(Me.lblMatchHeader)
        Me.Controls.Add(Me.lblMatches)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.chkCase)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.cmdFindPhone)
        Me.Controls.Add(Me.txtSearchPhone)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.cmdFind)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.txtSearch)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label49)
        Me.Controls.Add(Me.Label48)
        Me.Controls.Add(Me.Label47)
        Me.Controls.Add(Me.Label46)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.lstResults)
        Me.Controls.Add(Me.lstWhoAssigned)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmFind"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DraraFen - Find"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
