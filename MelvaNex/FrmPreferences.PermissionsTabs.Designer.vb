Partial Class FrmPreferences
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Me.lstAssignDefault.Location = New System.Drawing.Point(27, 412)
        Me.lstAssignDefault.Name = "lstAssignDefault"
        Me.lstAssignDefault.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstAssignDefault.Size = New System.Drawing.Size(240, 26)
        Me.lstAssignDefault.Sorted = True
        Me.lstAssignDefault.TabIndex = 1510
        Me.lstAssignDefault.TabStop = False
        '
        'lblAssignDefault
        '
        Me.lblAssignDefault.BackColor = System.Drawing.SystemColors.Info
        Me.lblAssignDefault.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAssignDefault.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAssignDefault.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAssignDefault.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAssignDefault.Location = New System.Drawing.Point(27, 382)
        Me.lblAssignDefault.Name = "lblAssignDefault"
        Me.lblAssignDefault.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAssignDefault.Size = New System.Drawing.Size(240, 22)
        Me.lblAssignDefault.TabIndex = 1511
        Me.lblAssignDefault.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAssignDeleted
        '
        Me.lblAssignDeleted.BackColor = System.Drawing.SystemColors.Info
        Me.lblAssignDeleted.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAssignDeleted.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAssignDeleted.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAssignDeleted.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAssignDeleted.Location = New System.Drawing.Point(287, 382)
        Me.lblAssignDeleted.Name = "lblAssignDeleted"
        Me.lblAssignDeleted.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAssignDeleted.Size = New System.Drawing.Size(240, 22)
        Me.lblAssignDeleted.TabIndex = 1512
        Me.lblAssignDeleted.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label278
        '
        Me.Label278.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label278.Location = New System.Drawing.Point(15, 325)
        Me.Label278.Name = "Label278"
        Me.Label278.Size = New System.Drawing.Size(525, 3)
        Me.Label278.TabIndex = 1514
        '
        'Label281
        '
        Me.Label281.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label281.Location = New System.Drawing.Point(552, 86)
        Me.Label281.Name = "Label281"
        Me.Label281.Size = New System.Drawing.Size(417, 1)
        Me.Label281.TabIndex = 1519
        '
        'TabControl3
        '
        Me.TabControl3.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.TabControl3.Controls.Add(Me.tabGeneral1)
        Me.TabControl3.Controls.Add(Me.tabGeneral2)
        Me.TabControl3.Controls.Add(Me.tabAccountScreen)
        Me.TabControl3.Controls.Add(Me.tabToDoList)
        Me.TabControl3.Enabled = False
        Me.TabControl3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl3.Location = New System.Drawing.Point(552, 90)
        Me.TabControl3.Margin = New System.Windows.Forms.Padding(2)
        Me.TabControl3.Multiline = True
        Me.TabControl3.Name = "TabControl3"
        Me.TabControl3.SelectedIndex = 0
        Me.TabControl3.Size = New System.Drawing.Size(408, 408)
        Me.TabControl3.TabIndex = 0
        '
        'tabGeneral1
        '
        Me.tabGeneral1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.tabGeneral1.Controls.Add(Me.chkExportSearchesGen)
        Me.tabGeneral1.Controls.Add(Me.Label8)
        Me.tabGeneral1.Controls.Add(Me.chkMenuSeeAll)
        Me.tabGeneral1.Controls.Add(Me.chkMenuAddAcc)
        Me.tabGeneral1.Controls.Add(Me.chkMenuFind)
        Me.tabGeneral1.Controls.Add(Me.Label329)
        Me.tabGeneral1.Controls.Add(Me.Label429)
        Me.tabGeneral1.Controls.Add(Me.chkMaintenanceSelect)
        Me.tabGeneral1.Controls.Add(Me.chkMaintenanceGen)
        Me.tabGeneral1.Controls.Add(Me.Label428)
        Me.tabGeneral1.Controls.Add(Me.chkLicensingGen)
        Me.tabGeneral1.Controls.Add(Me.Label427)
        Me.tabGeneral1.Controls.Add(Me.chkImportGen)
        Me.tabGeneral1.Controls.Add(Me.Label426)
        Me.tabGeneral1.Controls.Add(Me.chkGarnisheesEdit)
        Me.tabGeneral1.Controls.Add(Me.chkGarnisheesDelete)
        Me.tabGeneral1.Controls.Add(Me.chkGarnisheesAdd)
        Me.tabGeneral1.Controls.Add(Me.chkGarnisheesGen)
        Me.tabGeneral1.Controls.Add(Me.chkFindGen)
        Me.tabGeneral1.Controls.Add(Me.chkFindSelect)
        Me.tabGeneral1.Controls.Add(Me.chkCourtEdit)
        Me.tabGeneral1.Controls.Add(Me.Label425)
        Me.tabGeneral1.Controls.Add(Me.Label424)
        Me.tabGeneral1.Controls.Add(Me.Label423)
        Me.tabGeneral1.Controls.Add(Me.chkCourtGen)
        Me.tabGeneral1.Controls.Add(Me.chkCourtAdd)
        Me.tabGeneral1.Controls.Add(Me.chkCourtDelete)
        Me.tabGeneral1.Controls.Add(Me.Label422)
        Me.tabGeneral1.Controls.Add(Me.Label420)
        Me.tabGeneral1.Controls.Add(Me.chkAdminGen)
        Me.tabGeneral1.Controls.Add(Me.Label418)
        Me.tabGeneral1.Controls.Add(Me.Label417)
        Me.tabGeneral1.Controls.Add(Me.Label416)
        Me.tabGeneral1.Controls.Add(Me.Label414)
        Me.tabGeneral1.Controls.Add(Me.Label413)
        Me.tabGeneral1.Controls.Add(Me.Label409)
        Me.tabGeneral1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabGeneral1.Location = New System.Drawing.Point(4, 57)
        Me.tabGeneral1.Margin = New System.Windows.Forms.Padding(2)
        Me.tabGeneral1.Name = "tabGeneral1"
        Me.tabGeneral1.Padding = New System.Windows.Forms.Padding(2)
        Me.tabGeneral1.Size = New System.Drawing.Size(400, 347)
        Me.tabGeneral1.TabIndex = 1
        Me.tabGeneral1.Text = " General Permissions #1 "
        Me.tabGeneral1.UseVisualStyleBackColor = True
        '
        'chkExportSearchesGen
        '
        Me.chkExportSearchesGen.AutoSize = True
        Me.chkExportSearchesGen.BackColor = System.Drawing.Color.Transparent
        Me.chkExportSearchesGen.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkExportSearchesGen.Location = New System.Drawing.Point(216, 70)
        Me.chkExportSearchesGen.Margin = New System.Windows.Forms.Padding(2)
        Me.chkExportSearchesGen.Name = "chkExportSearchesGen"
        Me.chkExportSearchesGen.Size = New System.Drawing.Size(150, 17)
        Me.chkExportSearchesGen.TabIndex = 1568
        Me.chkExportSearchesGen.Text = "General Access to Screen"
        Me.chkExportSearchesGen.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(200, 52)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(189, 15)
        Me.Label8.TabIndex = 1567
        Me.Label8.Text = "Import/Export Searches Screen:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkMenuSeeAll
        '
        Me.chkMenuSeeAll.AutoSize = True
        Me.chkMenuSeeAll.BackColor = System.Drawing.Color.Transparent
        Me.chkMenuSeeAll.Enabled = False
        Me.chkMenuSeeAll.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMenuSeeAll.Location = New System.Drawing.Point(216, 198)
        Me.chkMenuSeeAll.Name = "chkMenuSeeAll"
        Me.chkMenuSeeAll.Size = New System.Drawing.Size(107, 17)
        Me.chkMenuSeeAll.TabIndex = 1515
        Me.chkMenuSeeAll.TabStop = False
        Me.chkMenuSeeAll.Text = "See All Accounts"
        Me.chkMenuSeeAll.UseVisualStyleBackColor = False
        '
        'chkMenuAddAcc
        '
        Me.chkMenuAddAcc.AutoSize = True
        Me.chkMenuAddAcc.BackColor = System.Drawing.Color.Transparent
        Me.chkMenuAddAcc.Enabled = False
        Me.chkMenuAddAcc.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMenuAddAcc.Location = New System.Drawing.Point(216, 158)
        Me.chkMenuAddAcc.Name = "chkMenuAddAcc"
        Me.chkMenuAddAcc.Size = New System.Drawing.Size(118, 17)
        Me.chkMenuAddAcc.TabIndex = 1516
        Me.chkMenuAddAcc.TabStop = False
        Me.chkMenuAddAcc.Text = "Add New Accounts"
        Me.chkMenuAddAcc.UseVisualStyleBackColor = False
        '
        'chkMenuFind
        '
        Me.chkMenuFind.AutoSize = True
        Me.chkMenuFind.BackColor = System.Drawing.Color.Transparent
        Me.chkMenuFind.Enabled = False
        Me.chkMenuFind.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMenuFind.Location = New System.Drawing.Point(216, 178)
        Me.chkMenuFind.Name = "chkMenuFind"
        Me.chkMenuFind.Size = New System.Drawing.Size(94, 17)
        Me.chkMenuFind.TabIndex = 1537
        Me.chkMenuFind.TabStop = False
        Me.chkMenuFind.Text = "Find Accounts"
        Me.chkMenuFind.UseVisualStyleBackColor = False
        '
        'Label329
        '
        Me.Label329.AutoSize = True
        Me.Label329.BackColor = System.Drawing.Color.Transparent
        Me.Label329.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label329.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label329.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label329.Location = New System.Drawing.Point(200, 140)
        Me.Label329.Name = "Label329"
        Me.Label329.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label329.Size = New System.Drawing.Size(115, 15)
        Me.Label329.TabIndex = 1562
        Me.Label329.Text = "Main Menu Screen:"
        Me.Label329.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label429
        '
        Me.Label429.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label429.Location = New System.Drawing.Point(200, 218)
        Me.Label429.Name = "Label429"
        Me.Label429.Size = New System.Drawing.Size(176, 1)
        Me.Label429.TabIndex = 1549
        '
        'chkMaintenanceSelect
        '
        Me.chkMaintenanceSelect.AutoSize = True
        Me.chkMaintenanceSelect.BackColor = System.Drawing.Color.Transparent
        Me.chkMaintenanceSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMaintenanceSelect.Location = New System.Drawing.Point(216, 262)
        Me.chkMaintenanceSelect.Margin = New System.Windows.Forms.Padding(2)
        Me.chkMaintenanceSelect.Name = "chkMaintenanceSelect"
        Me.chkMaintenanceSelect.Size = New System.Drawing.Size(86, 17)
        Me.chkMaintenanceSelect.TabIndex = 1547
        Me.chkMaintenanceSelect.Text = "Select Users"
        Me.chkMaintenanceSelect.UseVisualStyleBackColor = False
        '
        'chkMaintenanceGen
        '
        Me.chkMaintenanceGen.AutoSize = True
        Me.chkMaintenanceGen.BackColor = System.Drawing.Color.Transparent
        Me.chkMaintenanceGen.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMaintenanceGen.Location = New System.Drawing.Point(216, 242)
        Me.chkMaintenanceGen.Margin = New System.Windows.Forms.Padding(2)
        Me.chkMaintenanceGen.Name = "chkMaintenanceGen"
        Me.chkMaintenanceGen.Size = New System.Drawing.Size(150, 17)
        Me.chkMaintenanceGen.TabIndex = 1546
        Me.chkMaintenanceGen.Text = "General Access to Screen"
        Me.chkMaintenanceGen.UseVisualStyleBackColor = False
        '
        'Label428
        '
        Me.Label428.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label428.Location = New System.Drawing.Point(200, 90)
        Me.Label428.Name = "Label428"
        Me.Label428.Size = New System.Drawing.Size(176, 1)
        Me.Label428.TabIndex = 1545
        '
        'chkLicensingGen
        '
        Me.chkLicensingGen.AutoSize = True
        Me.chkLicensingGen.BackColor = System.Drawing.Color.Transparent
        Me.chkLicensingGen.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLicensingGen.Location = New System.Drawing.Point(216, 114)
        Me.chkLicensingGen.Margin = New System.Windows.Forms.Padding(2)
        Me.chkLicensingGen.Name = "chkLicensingGen"
        Me.chkLicensingGen.Size = New System.Drawing.Size(150, 17)
        Me.chkLicensingGen.TabIndex = 1544
        Me.chkLicensingGen.Text = "General Access to Screen"
        Me.chkLicensingGen.UseVisualStyleBackColor = False
        '
        'Label427
        '
        Me.Label427.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label427.Location = New System.Drawing.Point(200, 46)
        Me.Label427.Name = "Label427"
        Me.Label427.Size = New System.Drawing.Size(176, 1)
        Me.Label427.TabIndex = 1543
        '
        'chkImportGen
        '
        Me.chkImportGen.AutoSize = True
        Me.chkImportGen.BackColor = System.Drawing.Color.Transparent
        Me.chkImportGen.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkImportGen.Location = New System.Drawing.Point(216, 26)
        Me.chkImportGen.Margin = New System.Windows.Forms.Padding(2)
        Me.chkImportGen.Name = "chkImportGen"
        Me.chkImportGen.Size = New System.Drawing.Size(150, 17)
        Me.chkImportGen.TabIndex = 1542
        Me.chkImportGen.Text = "General Access to Screen"
        Me.chkImportGen.UseVisualStyleBackColor = False
        '
        'Label426
        '
        Me.Label426.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label426.Location = New System.Drawing.Point(192, 8)
        Me.Label426.Name = "Label426"
        Me.Label426.Size = New System.Drawing.Size(1, 320)
        Me.Label426.TabIndex = 1541
        '
        'chkGarnisheesEdit
        '
        Me.chkGarnisheesEdit.AutoSize = True
        Me.chkGarnisheesEdit.BackColor = System.Drawing.Color.Transparent
        Me.chkGarnisheesEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGarnisheesEdit.Location = New System.Drawing.Point(24, 298)
        Me.chkGarnisheesEdit.Margin = New System.Windows.Forms.Padding(2)
        Me.chkGarnisheesEdit.Name = "chkGarnisheesEdit"
        Me.chkGarnisheesEdit.Size = New System.Drawing.Size(87, 17)
        Me.chkGarnisheesEdit.TabIndex = 1540
        Me.chkGarnisheesEdit.Text = "Edit Records"
        Me.chkGarnisheesEdit.UseVisualStyleBackColor = False
        '
        'chkGarnisheesDelete
        '
        Me.chkGarnisheesDelete.AutoSize = True
        Me.chkGarnisheesDelete.BackColor = System.Drawing.Color.Transparent
        Me.chkGarnisheesDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGarnisheesDelete.Location = New System.Drawing.Point(24, 278)
        Me.chkGarnisheesDelete.Margin = New System.Windows.Forms.Padding(2)
        Me.chkGarnisheesDelete.Name = "chkGarnisheesDelete"
        Me.chkGarnisheesDelete.Size = New System.Drawing.Size(100, 17)
        Me.chkGarnisheesDelete.TabIndex = 1539
        Me.chkGarnisheesDelete.Text = "Delete Records"
        Me.chkGarnisheesDelete.UseVisualStyleBackColor = False
        '
        'chkGarnisheesAdd
        '
        Me.chkGarnisheesAdd.AutoSize = True
        Me.chkGarnisheesAdd.BackColor = System.Drawing.Color.Transparent
        Me.chkGarnisheesAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGarnisheesAdd.Location = New System.Drawing.Point(24, 258)
        Me.chkGarnisheesAdd.Margin = New System.Windows.Forms.Padding(2)
        Me.chkGarnisheesAdd.Name = "chkGarnisheesAdd"
        Me.chkGarnisheesAdd.Size = New System.Drawing.Size(113, 17)
        Me.chkGarnisheesAdd.TabIndex = 1538
        Me.chkGarnisheesAdd.Text = "Add New Records"
        Me.chkGarnisheesAdd.UseVisualStyleBackColor = False
        '
        'chkGarnisheesGen
        '
        Me.chkGarnisheesGen.AutoSize = True
        Me.chkGarnisheesGen.BackColor = System.Drawing.Color.Transparent
        Me.chkGarnisheesGen.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGarnisheesGen.Location = New System.Drawing.Point(24, 238)
        Me.chkGarnisheesGen.Margin = New System.Windows.Forms.Padding(2)
        Me.chkGarnisheesGen.Name = "chkGarnisheesGen"
        Me.chkGarnisheesGen.Size = New System.Drawing.Size(150, 17)
        Me.chkGarnisheesGen.TabIndex = 1537
        Me.chkGarnisheesGen.Text = "General Access to Screen"
        Me.chkGarnisheesGen.UseVisualStyleBackColor = False
        '
        'chkFindGen
        '
        Me.chkFindGen.AutoSize = True
        Me.chkFindGen.BackColor = System.Drawing.Color.Transparent
        Me.chkFindGen.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFindGen.Location = New System.Drawing.Point(24, 174)
        Me.chkFindGen.Margin = New System.Windows.Forms.Padding(2)
        Me.chkFindGen.Name = "chkFindGen"
        Me.chkFindGen.Size = New System.Drawing.Size(150, 17)
        Me.chkFindGen.TabIndex = 1536
        Me.chkFindGen.Text = "General Access to Screen"
        Me.chkFindGen.UseVisualStyleBackColor = False
        '
        'chkFindSelect
        '
        Me.chkFindSelect.AutoSize = True
        Me.chkFindSelect.BackColor = System.Drawing.Color.Transparent
        Me.chkFindSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFindSelect.Location = New System.Drawing.Point(24, 194)
        Me.chkFindSelect.Margin = New System.Windows.Forms.Padding(2)
        Me.chkFindSelect.Name = "chkFindSelect"
        Me.chkFindSelect.Size = New System.Drawing.Size(86, 17)
        Me.chkFindSelect.TabIndex = 1535
        Me.chkFindSelect.Text = "Select Users"
        Me.chkFindSelect.UseVisualStyleBackColor = False
        '
        'chkCourtEdit
        '
        Me.chkCourtEdit.AutoSize = True
        Me.chkCourtEdit.BackColor = System.Drawing.Color.Transparent
        Me.chkCourtEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCourtEdit.Location = New System.Drawing.Point(24, 130)
        Me.chkCourtEdit.Margin = New System.Windows.Forms.Padding(2)
        Me.chkCourtEdit.Name = "chkCourtEdit"
        Me.chkCourtEdit.Size = New System.Drawing.Size(87, 17)
        Me.chkCourtEdit.TabIndex = 1534
        Me.chkCourtEdit.Text = "Edit Records"
        Me.chkCourtEdit.UseVisualStyleBackColor = False
        '
        'Label425
        '
        Me.Label425.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label425.Location = New System.Drawing.Point(8, 214)
        Me.Label425.Name = "Label425"
        Me.Label425.Size = New System.Drawing.Size(176, 1)
        Me.Label425.TabIndex = 1533
        '
        'Label424
        '
        Me.Label424.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label424.Location = New System.Drawing.Point(200, 134)
        Me.Label424.Name = "Label424"
        Me.Label424.Size = New System.Drawing.Size(176, 1)
        Me.Label424.TabIndex = 1532
        '
        'Label423
        '
        Me.Label423.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label423.Location = New System.Drawing.Point(8, 150)
        Me.Label423.Name = "Label423"
        Me.Label423.Size = New System.Drawing.Size(176, 1)
        Me.Label423.TabIndex = 1531
        '
        'chkCourtGen
        '
        Me.chkCourtGen.AutoSize = True
        Me.chkCourtGen.BackColor = System.Drawing.Color.Transparent
        Me.chkCourtGen.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCourtGen.Location = New System.Drawing.Point(24, 70)
        Me.chkCourtGen.Margin = New System.Windows.Forms.Padding(2)
        Me.chkCourtGen.Name = "chkCourtGen"
        Me.chkCourtGen.Size = New System.Drawing.Size(150, 17)
        Me.chkCourtGen.TabIndex = 1530
        Me.chkCourtGen.Text = "General Access to Screen"
        Me.chkCourtGen.UseVisualStyleBackColor = False
        '
        'chkCourtAdd
        '
        Me.chkCourtAdd.AutoSize = True
        Me.chkCourtAdd.BackColor = System.Drawing.Color.Transparent
        Me.chkCourtAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCourtAdd.Location = New System.Drawing.Point(24, 90)
        Me.chkCourtAdd.Margin = New System.Windows.Forms.Padding(2)
        Me.chkCourtAdd.Name = "chkCourtAdd"
        Me.chkCourtAdd.Size = New System.Drawing.Size(113, 17)
        Me.chkCourtAdd.TabIndex = 1529
        Me.chkCourtAdd.Text = "Add New Records"
        Me.chkCourtAdd.UseVisualStyleBackColor = False
        '
        'chkCourtDelete
        '
        Me.chkCourtDelete.AutoSize = True
        Me.chkCourtDelete.BackColor = System.Drawing.Color.Transparent
        Me.chkCourtDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCourtDelete.Location = New System.Drawing.Point(24, 110)
        Me.chkCourtDelete.Margin = New System.Windows.Forms.Padding(2)
        Me.chkCourtDelete.Name = "chkCourtDelete"
        Me.chkCourtDelete.Size = New System.Drawing.Size(100, 17)
        Me.chkCourtDelete.TabIndex = 1528
        Me.chkCourtDelete.Text = "Delete Records"
        Me.chkCourtDelete.UseVisualStyleBackColor = False
        '
        'Label422
        '
        Me.Label422.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label422.Location = New System.Drawing.Point(8, 46)
        Me.Label422.Name = "Label422"
        Me.Label422.Size = New System.Drawing.Size(176, 1)
        Me.Label422.TabIndex = 1527
        '
        'Label420
        '
        Me.Label420.AutoSize = True
        Me.Label420.BackColor = System.Drawing.Color.Transparent
        Me.Label420.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label420.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label420.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label420.Location = New System.Drawing.Point(200, 8)
        Me.Label420.Name = "Label420"
        Me.Label420.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label420.Size = New System.Drawing.Size(91, 15)
        Me.Label420.TabIndex = 685
        Me.Label420.Text = "Import Screen:"
        Me.Label420.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkAdminGen
        '
        Me.chkAdminGen.AutoSize = True
        Me.chkAdminGen.BackColor = System.Drawing.Color.Transparent
        Me.chkAdminGen.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAdminGen.Location = New System.Drawing.Point(24, 26)
        Me.chkAdminGen.Margin = New System.Windows.Forms.Padding(2)
        Me.chkAdminGen.Name = "chkAdminGen"
        Me.chkAdminGen.Size = New System.Drawing.Size(150, 17)
        Me.chkAdminGen.TabIndex = 683
        Me.chkAdminGen.Text = "General Access to Screen"
        Me.chkAdminGen.UseVisualStyleBackColor = False
        '
        'Label418
        '
        Me.Label418.AutoSize = True
        Me.Label418.BackColor = System.Drawing.Color.Transparent
        Me.Label418.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label418.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label418.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label418.Location = New System.Drawing.Point(200, 96)
        Me.Label418.Name = "Label418"
        Me.Label418.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label418.Size = New System.Drawing.Size(109, 15)
        Me.Label418.TabIndex = 681
        Me.Label418.Text = "Licensing Screen:"
        Me.Label418.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label417
        '
        Me.Label417.AutoSize = True
        Me.Label417.BackColor = System.Drawing.Color.Transparent
        Me.Label417.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label417.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label417.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label417.Location = New System.Drawing.Point(8, 8)
        Me.Label417.Name = "Label417"
        Me.Label417.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label417.Size = New System.Drawing.Size(90, 15)
        Me.Label417.TabIndex = 680
        Me.Label417.Text = "Admin Screen:"
        Me.Label417.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label416
        '
        Me.Label416.AutoSize = True
        Me.Label416.BackColor = System.Drawing.Color.Transparent
        Me.Label416.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label416.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label416.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label416.Location = New System.Drawing.Point(8, 220)
        Me.Label416.Name = "Label416"
        Me.Label416.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label416.Size = New System.Drawing.Size(177, 15)
        Me.Label416.TabIndex = 679
        Me.Label416.Text = "Garnishees/Employers/Banks:"
        Me.Label416.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label414
        '
        Me.Label414.AutoSize = True
        Me.Label414.BackColor = System.Drawing.Color.Transparent
        Me.Label414.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label414.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label414.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label414.Location = New System.Drawing.Point(8, 52)
        Me.Label414.Name = "Label414"
        Me.Label414.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label414.Size = New System.Drawing.Size(132, 15)
        Me.Label414.TabIndex = 677
        Me.Label414.Text = "Court / Sheriff Screen:"
        Me.Label414.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label413
        '
        Me.Label413.AutoSize = True
        Me.Label413.BackColor = System.Drawing.Color.Transparent
        Me.Label413.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label413.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label413.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label413.Location = New System.Drawing.Point(8, 156)
        Me.Label413.Name = "Label413"
        Me.Label413.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label413.Size = New System.Drawing.Size(77, 15)
        Me.Label413.TabIndex = 676
        Me.Label413.Text = "Find Screen:"
        Me.Label413.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label409
        '
        Me.Label409.AutoSize = True
        Me.Label409.BackColor = System.Drawing.Color.Transparent
        Me.Label409.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label409.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label409.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label409.Location = New System.Drawing.Point(200, 224)
        Me.Label409.Name = "Label409"
        Me.Label409.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label409.Size = New System.Drawing.Size(127, 15)
        Me.Label409.TabIndex = 674
        Me.Label409.Text = "Maintenance Screen:"
        Me.Label409.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabGeneral2
        '
        Me.tabGeneral2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.tabGeneral2.Controls.Add(Me.Label35)
        Me.tabGeneral2.Controls.Add(Me.chkOwedCreditorShowNotice)
        Me.tabGeneral2.Controls.Add(Me.Label165)
        Me.tabGeneral2.Controls.Add(Me.chkOtherAddressesEdit)
        Me.tabGeneral2.Controls.Add(Me.chkSearchesSelect)
        Me.tabGeneral2.Controls.Add(Me.chkPrefUsers)
        Me.tabGeneral2.Controls.Add(Me.chkPrefGen)
        Me.tabGeneral2.Controls.Add(Me.chkSearchesGen)
        Me.tabGeneral2.Controls.Add(Me.chkOtherAddressesGen)
        Me.tabGeneral2.Controls.Add(Me.Label325)
        Me.tabGeneral2.Controls.Add(Me.Label320)
        Me.tabGeneral2.Controls.Add(Me.chkOtherAddressesAdd)
        Me.tabGeneral2.Controls.Add(Me.Label282)
        Me.tabGeneral2.Controls.Add(Me.Label432)
        Me.tabGeneral2.Controls.Add(Me.chkOtherAddressesDelete)
        Me.tabGeneral2.Controls.Add(Me.Label430)
        Me.tabGeneral2.Controls.Add(Me.chkOwedCreditorGen)
        Me.tabGeneral2.Controls.Add(Me.chkPhoneDialerGen)
        Me.tabGeneral2.Controls.Add(Me.chkStatsGen)
        Me.tabGeneral2.Controls.Add(Me.chkQuickCollectSelect)
        Me.tabGeneral2.Controls.Add(Me.chkQuickCollectGen)
        Me.tabGeneral2.Controls.Add(Me.chkPhoneDialerSelect)
        Me.tabGeneral2.Controls.Add(Me.Label421)
        Me.tabGeneral2.Controls.Add(Me.Label419)
        Me.tabGeneral2.Controls.Add(Me.Label412)
        Me.tabGeneral2.Controls.Add(Me.Label148)
        Me.tabGeneral2.Controls.Add(Me.Label415)
        Me.tabGeneral2.Controls.Add(Me.Label147)
        Me.tabGeneral2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabGeneral2.Location = New System.Drawing.Point(4, 57)
        Me.tabGeneral2.Margin = New System.Windows.Forms.Padding(2)
        Me.tabGeneral2.Name = "tabGeneral2"
        Me.tabGeneral2.Size = New System.Drawing.Size(400, 347)
        Me.tabGeneral2.TabIndex = 4
        Me.tabGeneral2.Text = " General Permissions #2 "
        Me.tabGeneral2.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label35.Location = New System.Drawing.Point(200, 130)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(176, 1)
        Me.Label35.TabIndex = 1571
        '
        'chkOwedCreditorShowNotice
        '
        Me.chkOwedCreditorShowNotice.AutoSize = True
        Me.chkOwedCreditorShowNotice.BackColor = System.Drawing.Color.Transparent
        Me.chkOwedCreditorShowNotice.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOwedCreditorShowNotice.Location = New System.Drawing.Point(24, 214)
        Me.chkOwedCreditorShowNotice.Margin = New System.Windows.Forms.Padding(2)
        Me.chkOwedCreditorShowNotice.Name = "chkOwedCreditorShowNotice"
        Me.chkOwedCreditorShowNotice.Size = New System.Drawing.Size(158, 17)
        Me.chkOwedCreditorShowNotice.TabIndex = 1570
        Me.chkOwedCreditorShowNotice.Text = "Show Notice on Main Menu"
        Me.chkOwedCreditorShowNotice.UseVisualStyleBackColor = False
        '
        'Label165
        '
        Me.Label165.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label165.Location = New System.Drawing.Point(8, 234)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(176, 1)
        Me.Label165.TabIndex = 1569
        '
        'chkOtherAddressesEdit
        '
        Me.chkOtherAddressesEdit.AutoSize = True
        Me.chkOtherAddressesEdit.BackColor = System.Drawing.Color.Transparent
        Me.chkOtherAddressesEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOtherAddressesEdit.Location = New System.Drawing.Point(24, 150)
        Me.chkOtherAddressesEdit.Margin = New System.Windows.Forms.Padding(2)
        Me.chkOtherAddressesEdit.Name = "chkOtherAddressesEdit"
        Me.chkOtherAddressesEdit.Size = New System.Drawing.Size(87, 17)
        Me.chkOtherAddressesEdit.TabIndex = 1554
        Me.chkOtherAddressesEdit.Text = "Edit Records"
        Me.chkOtherAddressesEdit.UseVisualStyleBackColor = False
        '
        'chkSearchesSelect
        '
        Me.chkSearchesSelect.AutoSize = True
        Me.chkSearchesSelect.BackColor = System.Drawing.Color.Transparent
        Me.chkSearchesSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSearchesSelect.Location = New System.Drawing.Point(24, 46)
        Me.chkSearchesSelect.Margin = New System.Windows.Forms.Padding(2)
        Me.chkSearchesSelect.Name = "chkSearchesSelect"
        Me.chkSearchesSelect.Size = New System.Drawing.Size(86, 17)
        Me.chkSearchesSelect.TabIndex = 1551
        Me.chkSearchesSelect.Text = "Select Users"
        Me.chkSearchesSelect.UseVisualStyleBackColor = False
        '
        'chkPrefUsers
        '
        Me.chkPrefUsers.AutoSize = True
        Me.chkPrefUsers.BackColor = System.Drawing.Color.Transparent
        Me.chkPrefUsers.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrefUsers.Location = New System.Drawing.Point(216, 46)
        Me.chkPrefUsers.Margin = New System.Windows.Forms.Padding(2)
        Me.chkPrefUsers.Name = "chkPrefUsers"
        Me.chkPrefUsers.Size = New System.Drawing.Size(75, 17)
        Me.chkPrefUsers.TabIndex = 1565
        Me.chkPrefUsers.Text = "See Users"
        Me.chkPrefUsers.UseVisualStyleBackColor = False
        '
        'chkPrefGen
        '
        Me.chkPrefGen.AutoSize = True
        Me.chkPrefGen.BackColor = System.Drawing.Color.Transparent
        Me.chkPrefGen.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPrefGen.Location = New System.Drawing.Point(216, 26)
        Me.chkPrefGen.Margin = New System.Windows.Forms.Padding(2)
        Me.chkPrefGen.Name = "chkPrefGen"
        Me.chkPrefGen.Size = New System.Drawing.Size(150, 17)
        Me.chkPrefGen.TabIndex = 1564
        Me.chkPrefGen.Text = "General Access to Screen"
        Me.chkPrefGen.UseVisualStyleBackColor = False
        '
        'chkSearchesGen
        '
        Me.chkSearchesGen.AutoSize = True
        Me.chkSearchesGen.BackColor = System.Drawing.Color.Transparent
        Me.chkSearchesGen.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSearchesGen.Location = New System.Drawing.Point(24, 26)
        Me.chkSearchesGen.Margin = New System.Windows.Forms.Padding(2)
        Me.chkSearchesGen.Name = "chkSearchesGen"
        Me.chkSearchesGen.Size = New System.Drawing.Size(150, 17)
        Me.chkSearchesGen.TabIndex = 1550
        Me.chkSearchesGen.Text = "General Access to Screen"
        Me.chkSearchesGen.UseVisualStyleBackColor = False
        '
        'chkOtherAddressesGen
        '
        Me.chkOtherAddressesGen.AutoSize = True
        Me.chkOtherAddressesGen.BackColor = System.Drawing.Color.Transparent
        Me.chkOtherAddressesGen.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOtherAddressesGen.Location = New System.Drawing.Point(24, 90)
        Me.chkOtherAddressesGen.Margin = New System.Windows.Forms.Padding(2)
        Me.chkOtherAddressesGen.Name = "chkOtherAddressesGen"
        Me.chkOtherAddressesGen.Size = New System.Drawing.Size(150, 17)
        Me.chkOtherAddressesGen.TabIndex = 1553
        Me.chkOtherAddressesGen.Text = "General Access to Screen"
        Me.chkOtherAddressesGen.UseVisualStyleBackColor = False
        '
        'Label325
        '
        Me.Label325.AutoSize = True
        Me.Label325.BackColor = System.Drawing.Color.Transparent
        Me.Label325.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label325.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label325.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label325.Location = New System.Drawing.Point(200, 8)
        Me.Label325.Name = "Label325"
        Me.Label325.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label325.Size = New System.Drawing.Size(125, 15)
        Me.Label325.TabIndex = 1563
        Me.Label325.Text = "Preferences Screen:"
        Me.Label325.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label320
        '
        Me.Label320.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label320.Location = New System.Drawing.Point(192, 8)
        Me.Label320.Name = "Label320"
        Me.Label320.Size = New System.Drawing.Size(1, 320)
        Me.Label320.TabIndex = 1562
        '
        'chkOtherAddressesAdd
        '
        Me.chkOtherAddressesAdd.AutoSize = True
        Me.chkOtherAddressesAdd.BackColor = System.Drawing.Color.Transparent
        Me.chkOtherAddressesAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOtherAddressesAdd.Location = New System.Drawing.Point(24, 110)
        Me.chkOtherAddressesAdd.Margin = New System.Windows.Forms.Padding(2)
        Me.chkOtherAddressesAdd.Name = "chkOtherAddressesAdd"
        Me.chkOtherAddressesAdd.Size = New System.Drawing.Size(113, 17)
        Me.chkOtherAddressesAdd.TabIndex = 1552
        Me.chkOtherAddressesAdd.Text = "Add New Records"
        Me.chkOtherAddressesAdd.UseVisualStyleBackColor = False
        '
        'Label282
        '
        Me.Label282.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label282.Location = New System.Drawing.Point(8, 66)
        Me.Label282.Name = "Label282"
        Me.Label282.Size = New System.Drawing.Size(176, 1)
        Me.Label282.TabIndex = 1560
        '
        'Label432
        '
        Me.Label432.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label432.Location = New System.Drawing.Point(200, 66)
        Me.Label432.Name = "Label432"
        Me.Label432.Size = New System.Drawing.Size(176, 1)
        Me.Label432.TabIndex = 1559
        '
        'chkOtherAddressesDelete
        '
        Me.chkOtherAddressesDelete.AutoSize = True
        Me.chkOtherAddressesDelete.BackColor = System.Drawing.Color.Transparent
        Me.chkOtherAddressesDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOtherAddressesDelete.Location = New System.Drawing.Point(24, 130)
        Me.chkOtherAddressesDelete.Margin = New System.Windows.Forms.Padding(2)
        Me.chkOtherAddressesDelete.Name = "chkOtherAddressesDelete"
        Me.chkOtherAddressesDelete.Size = New System.Drawing.Size(100, 17)
        Me.chkOtherAddressesDelete.TabIndex = 1548
        Me.chkOtherAddressesDelete.Text = "Delete Records"
        Me.chkOtherAddressesDelete.UseVisualStyleBackColor = False
        '
        'Label430
        '
        Me.Label430.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label430.Location = New System.Drawing.Point(8, 170)
        Me.Label430.Name = "Label430"
        Me.Label430.Size = New System.Drawing.Size(176, 1)
        Me.Label430.TabIndex = 1557
        '
        'chkOwedCreditorGen
        '
        Me.chkOwedCreditorGen.AutoSize = True
        Me.chkOwedCreditorGen.BackColor = System.Drawing.Color.Transparent
        Me.chkOwedCreditorGen.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOwedCreditorGen.Location = New System.Drawing.Point(24, 194)
        Me.chkOwedCreditorGen.Margin = New System.Windows.Forms.Padding(2)
        Me.chkOwedCreditorGen.Name = "chkOwedCreditorGen"
        Me.chkOwedCreditorGen.Size = New System.Drawing.Size(150, 17)
        Me.chkOwedCreditorGen.TabIndex = 1556
        Me.chkOwedCreditorGen.Text = "General Access to Screen"
        Me.chkOwedCreditorGen.UseVisualStyleBackColor = False
        '
        'chkPhoneDialerGen
        '
        Me.chkPhoneDialerGen.AutoSize = True
        Me.chkPhoneDialerGen.BackColor = System.Drawing.Color.Transparent
        Me.chkPhoneDialerGen.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPhoneDialerGen.Location = New System.Drawing.Point(24, 258)
        Me.chkPhoneDialerGen.Margin = New System.Windows.Forms.Padding(2)
        Me.chkPhoneDialerGen.Name = "chkPhoneDialerGen"
        Me.chkPhoneDialerGen.Size = New System.Drawing.Size(150, 17)
        Me.chkPhoneDialerGen.TabIndex = 1555
        Me.chkPhoneDialerGen.Text = "General Access to Screen"
        Me.chkPhoneDialerGen.UseVisualStyleBackColor = False
        '
        'chkStatsGen
        '
        Me.chkStatsGen.AutoSize = True
        Me.chkStatsGen.BackColor = System.Drawing.Color.Transparent
        Me.chkStatsGen.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkStatsGen.Location = New System.Drawing.Point(216, 154)
        Me.chkStatsGen.Margin = New System.Windows.Forms.Padding(2)
        Me.chkStatsGen.Name = "chkStatsGen"
        Me.chkStatsGen.Size = New System.Drawing.Size(150, 17)
        Me.chkStatsGen.TabIndex = 1554
        Me.chkStatsGen.Text = "General Access to Screen"
        Me.chkStatsGen.UseVisualStyleBackColor = False
        '
        'chkQuickCollectSelect
        '
        Me.chkQuickCollectSelect.AutoSize = True
        Me.chkQuickCollectSelect.BackColor = System.Drawing.Color.Transparent
        Me.chkQuickCollectSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkQuickCollectSelect.Location = New System.Drawing.Point(216, 110)
        Me.chkQuickCollectSelect.Margin = New System.Windows.Forms.Padding(2)
        Me.chkQuickCollectSelect.Name = "chkQuickCollectSelect"
        Me.chkQuickCollectSelect.Size = New System.Drawing.Size(86, 17)
        Me.chkQuickCollectSelect.TabIndex = 1553
        Me.chkQuickCollectSelect.Text = "Select Users"
        Me.chkQuickCollectSelect.UseVisualStyleBackColor = False
        '
        'chkQuickCollectGen
        '
        Me.chkQuickCollectGen.AutoSize = True
        Me.chkQuickCollectGen.BackColor = System.Drawing.Color.Transparent
        Me.chkQuickCollectGen.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkQuickCollectGen.Location = New System.Drawing.Point(216, 90)
        Me.chkQuickCollectGen.Margin = New System.Windows.Forms.Padding(2)
        Me.chkQuickCollectGen.Name = "chkQuickCollectGen"
        Me.chkQuickCollectGen.Size = New System.Drawing.Size(150, 17)
        Me.chkQuickCollectGen.TabIndex = 1552
        Me.chkQuickCollectGen.Text = "General Access to Screen"
        Me.chkQuickCollectGen.UseVisualStyleBackColor = False
        '
        'chkPhoneDialerSelect
        '
        Me.chkPhoneDialerSelect.AutoSize = True
        Me.chkPhoneDialerSelect.BackColor = System.Drawing.Color.Transparent
        Me.chkPhoneDialerSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPhoneDialerSelect.Location = New System.Drawing.Point(24, 278)
        Me.chkPhoneDialerSelect.Margin = New System.Windows.Forms.Padding(2)
        Me.chkPhoneDialerSelect.Name = "chkPhoneDialerSelect"
        Me.chkPhoneDialerSelect.Size = New System.Drawing.Size(86, 17)
        Me.chkPhoneDialerSelect.TabIndex = 1551
        Me.chkPhoneDialerSelect.Text = "Select Users"
        Me.chkPhoneDialerSelect.UseVisualStyleBackColor = False
        '
        'Label421
        '
        Me.Label421.AutoSize = True
        Me.Label421.BackColor = System.Drawing.Color.Transparent
        Me.Label421.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label421.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label421.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label421.Location = New System.Drawing.Point(200, 136)
        Me.Label421.Name = "Label421"
        Me.Label421.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label421.Size = New System.Drawing.Size(84, 15)
        Me.Label421.TabIndex = 690
        Me.Label421.Text = "Stats Screen:"
        Me.Label421.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label419
        '
        Me.Label419.AutoSize = True
        Me.Label419.BackColor = System.Drawing.Color.Transparent
        Me.Label419.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label419.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label419.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label419.Location = New System.Drawing.Point(8, 176)
        Me.Label419.Name = "Label419"
        Me.Label419.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label419.Size = New System.Drawing.Size(136, 15)
        Me.Label419.TabIndex = 689
        Me.Label419.Text = "Owed Creditor Screen:"
        Me.Label419.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label412
        '
        Me.Label412.AutoSize = True
        Me.Label412.BackColor = System.Drawing.Color.Transparent
        Me.Label412.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label412.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label412.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label412.Location = New System.Drawing.Point(8, 240)
        Me.Label412.Name = "Label412"
        Me.Label412.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label412.Size = New System.Drawing.Size(126, 15)
        Me.Label412.TabIndex = 688
        Me.Label412.Text = "Phone Dialer Screen:"
        Me.Label412.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label148
        '
        Me.Label148.AutoSize = True
        Me.Label148.BackColor = System.Drawing.Color.Transparent
        Me.Label148.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label148.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label148.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label148.Location = New System.Drawing.Point(200, 72)
        Me.Label148.Name = "Label148"
        Me.Label148.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label148.Size = New System.Drawing.Size(129, 15)
        Me.Label148.TabIndex = 687
        Me.Label148.Text = "Quick Collect Screen:"
        Me.Label148.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label415
        '
        Me.Label415.AutoSize = True
        Me.Label415.BackColor = System.Drawing.Color.Transparent
        Me.Label415.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label415.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label415.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label415.Location = New System.Drawing.Point(8, 72)
        Me.Label415.Name = "Label415"
        Me.Label415.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label415.Size = New System.Drawing.Size(151, 15)
        Me.Label415.TabIndex = 678
        Me.Label415.Text = "Other Addresses Screen:"
        Me.Label415.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label147
        '
        Me.Label147.AutoSize = True
        Me.Label147.BackColor = System.Drawing.Color.Transparent
        Me.Label147.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label147.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label147.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label147.Location = New System.Drawing.Point(8, 8)
        Me.Label147.Name = "Label147"
        Me.Label147.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label147.Size = New System.Drawing.Size(155, 15)
        Me.Label147.TabIndex = 672
        Me.Label147.Text = "Needed Searches Screen:"
        Me.Label147.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tabAccountScreen
        '
        Me.tabAccountScreen.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.tabAccountScreen.Controls.Add(Me.chkAccViewJDPay)
        Me.tabAccountScreen.Controls.Add(Me.chkAccEditNotes)
        Me.tabAccountScreen.Controls.Add(Me.chkAccDeleteAcc)
        Me.tabAccountScreen.Controls.Add(Me.chkAccChangeJDPay)
        Me.tabAccountScreen.Controls.Add(Me.chkAccChangeJCPay)
        Me.tabAccountScreen.Controls.Add(Me.chkAccRemoveJD)
        Me.tabAccountScreen.Controls.Add(Me.chkAccRestoreRecords)
        Me.tabAccountScreen.Controls.Add(Me.chkAccDeleteDocs)
        Me.tabAccountScreen.Controls.Add(Me.chkAccViewAllPay)
        Me.tabAccountScreen.Controls.Add(Me.chkAccChangeStatus)
        Me.tabAccountScreen.Controls.Add(Me.Label328)
        Me.tabAccountScreen.Controls.Add(Me.chkAccViewJCPay)
        Me.tabAccountScreen.Controls.Add(Me.chkAccChangeAssign)
        Me.tabAccountScreen.Controls.Add(Me.chkAccChangeJCPer)
        Me.tabAccountScreen.Controls.Add(Me.chkAccViewJCInfo)
        Me.tabAccountScreen.Controls.Add(Me.chkAccViewRestDocs)
        Me.tabAccountScreen.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabAccountScreen.Location = New System.Drawing.Point(4, 57)
        Me.tabAccountScreen.Margin = New System.Windows.Forms.Padding(2)
        Me.tabAccountScreen.Name = "tabAccountScreen"
        Me.tabAccountScreen.Size = New System.Drawing.Size(400, 347)
        Me.tabAccountScreen.TabIndex = 2
        Me.tabAccountScreen.Text = " Account Screen "
        Me.tabAccountScreen.UseVisualStyleBackColor = True
        '
        'chkAccViewJDPay
        '
        Me.chkAccViewJDPay.AutoSize = True
        Me.chkAccViewJDPay.BackColor = System.Drawing.Color.Transparent
        Me.chkAccViewJDPay.Enabled = False
        Me.chkAccViewJDPay.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAccViewJDPay.Location = New System.Drawing.Point(24, 286)
        Me.chkAccViewJDPay.Name = "chkAccViewJDPay"
        Me.chkAccViewJDPay.Size = New System.Drawing.Size(133, 17)
        Me.chkAccViewJDPay.TabIndex = 1568
        Me.chkAccViewJDPay.TabStop = False
        Me.chkAccViewJDPay.Text = "View Debtor Payments"
        Me.chkAccViewJDPay.UseVisualStyleBackColor = False
        '
        'chkAccEditNotes
        '
        Me.chkAccEditNotes.AutoSize = True
        Me.chkAccEditNotes.BackColor = System.Drawing.Color.Transparent
        Me.chkAccEditNotes.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAccEditNotes.Location = New System.Drawing.Point(24, 166)
        Me.chkAccEditNotes.Margin = New System.Windows.Forms.Padding(2)
        Me.chkAccEditNotes.Name = "chkAccEditNotes"
        Me.chkAccEditNotes.Size = New System.Drawing.Size(75, 17)
        Me.chkAccEditNotes.TabIndex = 1567
        Me.chkAccEditNotes.Text = "Edit Notes"
        Me.chkAccEditNotes.UseVisualStyleBackColor = False
        '
        'chkAccDeleteAcc
        '
        Me.chkAccDeleteAcc.AutoSize = True
        Me.chkAccDeleteAcc.BackColor = System.Drawing.Color.Transparent
        Me.chkAccDeleteAcc.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAccDeleteAcc.Location = New System.Drawing.Point(24, 126)
        Me.chkAccDeleteAcc.Margin = New System.Windows.Forms.Padding(2)
        Me.chkAccDeleteAcc.Name = "chkAccDeleteAcc"
        Me.chkAccDeleteAcc.Size = New System.Drawing.Size(100, 17)
        Me.chkAccDeleteAcc.TabIndex = 1566
        Me.chkAccDeleteAcc.Text = "Delete Account"
        Me.chkAccDeleteAcc.UseVisualStyleBackColor = False
        '
        'chkAccChangeJDPay
        '
        Me.chkAccChangeJDPay.AutoSize = True
        Me.chkAccChangeJDPay.BackColor = System.Drawing.Color.Transparent
        Me.chkAccChangeJDPay.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAccChangeJDPay.Location = New System.Drawing.Point(24, 106)
        Me.chkAccChangeJDPay.Margin = New System.Windows.Forms.Padding(2)
        Me.chkAccChangeJDPay.Name = "chkAccChangeJDPay"
        Me.chkAccChangeJDPay.Size = New System.Drawing.Size(147, 17)
        Me.chkAccChangeJDPay.TabIndex = 1565
        Me.chkAccChangeJDPay.Text = "Change Debtor Payments"
        Me.chkAccChangeJDPay.UseVisualStyleBackColor = False
        '
        'chkAccChangeJCPay
        '
        Me.chkAccChangeJCPay.AutoSize = True
        Me.chkAccChangeJCPay.BackColor = System.Drawing.Color.Transparent
        Me.chkAccChangeJCPay.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAccChangeJCPay.Location = New System.Drawing.Point(24, 66)
        Me.chkAccChangeJCPay.Margin = New System.Windows.Forms.Padding(2)
        Me.chkAccChangeJCPay.Name = "chkAccChangeJCPay"
        Me.chkAccChangeJCPay.Size = New System.Drawing.Size(151, 17)
        Me.chkAccChangeJCPay.TabIndex = 1563
        Me.chkAccChangeJCPay.Text = "Change Creditor Payments"
        Me.chkAccChangeJCPay.UseVisualStyleBackColor = False
        '
        'chkAccRemoveJD
        '
        Me.chkAccRemoveJD.AutoSize = True
        Me.chkAccRemoveJD.BackColor = System.Drawing.Color.Transparent
        Me.chkAccRemoveJD.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAccRemoveJD.Location = New System.Drawing.Point(24, 206)
        Me.chkAccRemoveJD.Margin = New System.Windows.Forms.Padding(2)
        Me.chkAccRemoveJD.Name = "chkAccRemoveJD"
        Me.chkAccRemoveJD.Size = New System.Drawing.Size(106, 17)
        Me.chkAccRemoveJD.TabIndex = 1562
        Me.chkAccRemoveJD.Text = "Remove Debtors"
        Me.chkAccRemoveJD.UseVisualStyleBackColor = False
        '
        'chkAccRestoreRecords
        '
        Me.chkAccRestoreRecords.AutoSize = True
        Me.chkAccRestoreRecords.BackColor = System.Drawing.Color.Transparent
        Me.chkAccRestoreRecords.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAccRestoreRecords.Location = New System.Drawing.Point(24, 226)
        Me.chkAccRestoreRecords.Margin = New System.Windows.Forms.Padding(2)
        Me.chkAccRestoreRecords.Name = "chkAccRestoreRecords"
        Me.chkAccRestoreRecords.Size = New System.Drawing.Size(106, 17)
        Me.chkAccRestoreRecords.TabIndex = 1561
        Me.chkAccRestoreRecords.Text = "Restore Records"
        Me.chkAccRestoreRecords.UseVisualStyleBackColor = False
        '
        'chkAccDeleteDocs
        '
        Me.chkAccDeleteDocs.AutoSize = True
        Me.chkAccDeleteDocs.BackColor = System.Drawing.Color.Transparent
        Me.chkAccDeleteDocs.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAccDeleteDocs.Location = New System.Drawing.Point(24, 146)
        Me.chkAccDeleteDocs.Margin = New System.Windows.Forms.Padding(2)
        Me.chkAccDeleteDocs.Name = "chkAccDeleteDocs"
        Me.chkAccDeleteDocs.Size = New System.Drawing.Size(160, 17)
        Me.chkAccDeleteDocs.TabIndex = 1560
        Me.chkAccDeleteDocs.Text = "Delete Attached Documents"
        Me.chkAccDeleteDocs.UseVisualStyleBackColor = False
        '
        'chkAccViewAllPay
        '
        Me.chkAccViewAllPay.AutoSize = True
        Me.chkAccViewAllPay.BackColor = System.Drawing.Color.Transparent
        Me.chkAccViewAllPay.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAccViewAllPay.Location = New System.Drawing.Point(24, 186)
        Me.chkAccViewAllPay.Margin = New System.Windows.Forms.Padding(2)
        Me.chkAccViewAllPay.Name = "chkAccViewAllPay"
        Me.chkAccViewAllPay.Size = New System.Drawing.Size(178, 17)
        Me.chkAccViewAllPay.TabIndex = 1559
        Me.chkAccViewAllPay.Text = "Go to View All Payments Screen"
        Me.chkAccViewAllPay.UseVisualStyleBackColor = False
        '
        'chkAccChangeStatus
        '
        Me.chkAccChangeStatus.AutoSize = True
        Me.chkAccChangeStatus.BackColor = System.Drawing.Color.Transparent
        Me.chkAccChangeStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAccChangeStatus.Location = New System.Drawing.Point(24, 26)
        Me.chkAccChangeStatus.Margin = New System.Windows.Forms.Padding(2)
        Me.chkAccChangeStatus.Name = "chkAccChangeStatus"
        Me.chkAccChangeStatus.Size = New System.Drawing.Size(139, 17)
        Me.chkAccChangeStatus.TabIndex = 1557
        Me.chkAccChangeStatus.Text = "Change Account Status"
        Me.chkAccChangeStatus.UseVisualStyleBackColor = False
        '
        'Label328
        '
        Me.Label328.AutoSize = True
        Me.Label328.BackColor = System.Drawing.Color.Transparent
        Me.Label328.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label328.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label328.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label328.Location = New System.Drawing.Point(8, 8)
        Me.Label328.Name = "Label328"
        Me.Label328.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label328.Size = New System.Drawing.Size(101, 15)
        Me.Label328.TabIndex = 1556
        Me.Label328.Text = "Account Screen:"
        Me.Label328.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkAccViewJCPay
        '
        Me.chkAccViewJCPay.AutoSize = True
        Me.chkAccViewJCPay.BackColor = System.Drawing.Color.Transparent
        Me.chkAccViewJCPay.Enabled = False
        Me.chkAccViewJCPay.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAccViewJCPay.Location = New System.Drawing.Point(24, 266)
        Me.chkAccViewJCPay.Name = "chkAccViewJCPay"
        Me.chkAccViewJCPay.Size = New System.Drawing.Size(137, 17)
        Me.chkAccViewJCPay.TabIndex = 1555
        Me.chkAccViewJCPay.TabStop = False
        Me.chkAccViewJCPay.Text = "View Creditor Payments"
        Me.chkAccViewJCPay.UseVisualStyleBackColor = False
        '
        'chkAccChangeAssign
        '
        Me.chkAccChangeAssign.AutoSize = True
        Me.chkAccChangeAssign.BackColor = System.Drawing.Color.Transparent
        Me.chkAccChangeAssign.Enabled = False
        Me.chkAccChangeAssign.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAccChangeAssign.Location = New System.Drawing.Point(24, 46)
        Me.chkAccChangeAssign.Name = "chkAccChangeAssign"
        Me.chkAccChangeAssign.Size = New System.Drawing.Size(134, 17)
    End Sub
End Class
