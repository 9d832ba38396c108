Partial Class FrmPreferences
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPreferences))
        Me.TabCompanyInfo.Controls.Add(Me.txtCompanyEmail)
        Me.TabCompanyInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabCompanyInfo.Location = New System.Drawing.Point(4, 109)
        Me.TabCompanyInfo.Name = "TabCompanyInfo"
        Me.TabCompanyInfo.Padding = New System.Windows.Forms.Padding(3)
        Me.TabCompanyInfo.Size = New System.Drawing.Size(976, 502)
        Me.TabCompanyInfo.TabIndex = 0
        Me.TabCompanyInfo.Text = "  Company Info  "
        Me.TabCompanyInfo.UseVisualStyleBackColor = True
        '
        'Label294
        '
        Me.Label294.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label294.Location = New System.Drawing.Point(523, 19)
        Me.Label294.Name = "Label294"
        Me.Label294.Size = New System.Drawing.Size(1, 50)
        Me.Label294.TabIndex = 653
        '
        'Label293
        '
        Me.Label293.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label293.Location = New System.Drawing.Point(962, 62)
        Me.Label293.Name = "Label293"
        Me.Label293.Size = New System.Drawing.Size(3, 402)
        Me.Label293.TabIndex = 652
        '
        'Label265
        '
        Me.Label265.BackColor = System.Drawing.Color.Transparent
        Me.Label265.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label265.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label265.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label265.Location = New System.Drawing.Point(16, 379)
        Me.Label265.Name = "Label265"
        Me.Label265.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label265.Size = New System.Drawing.Size(242, 15)
        Me.Label265.TabIndex = 638
        Me.Label265.Text = "Name of Computer (ie Dana's Computer):"
        Me.Label265.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label265.Visible = False
        '
        'txtComputerName
        '
        Me.txtComputerName.AcceptsReturn = True
        Me.txtComputerName.BackColor = System.Drawing.SystemColors.Window
        Me.txtComputerName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtComputerName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComputerName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtComputerName.Location = New System.Drawing.Point(263, 377)
        Me.txtComputerName.MaxLength = 50
        Me.txtComputerName.Name = "txtComputerName"
        Me.txtComputerName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtComputerName.Size = New System.Drawing.Size(255, 22)
        Me.txtComputerName.TabIndex = 10
        Me.txtComputerName.Visible = False
        '
        'Label264
        '
        Me.Label264.BackColor = System.Drawing.Color.Transparent
        Me.Label264.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label264.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label264.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label264.Location = New System.Drawing.Point(11, 350)
        Me.Label264.Name = "Label264"
        Me.Label264.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label264.Size = New System.Drawing.Size(97, 15)
        Me.Label264.TabIndex = 637
        Me.Label264.Text = "Affiliation:"
        Me.Label264.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAffiliation
        '
        Me.txtAffiliation.AcceptsReturn = True
        Me.txtAffiliation.BackColor = System.Drawing.SystemColors.Window
        Me.txtAffiliation.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAffiliation.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAffiliation.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAffiliation.Location = New System.Drawing.Point(112, 348)
        Me.txtAffiliation.MaxLength = 50
        Me.txtAffiliation.Name = "txtAffiliation"
        Me.txtAffiliation.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAffiliation.Size = New System.Drawing.Size(406, 22)
        Me.txtAffiliation.TabIndex = 9
        '
        'Label263
        '
        Me.Label263.AutoSize = True
        Me.Label263.BackColor = System.Drawing.Color.Transparent
        Me.Label263.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label263.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label263.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label263.Location = New System.Drawing.Point(15, 321)
        Me.Label263.Name = "Label263"
        Me.Label263.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label263.Size = New System.Drawing.Size(431, 15)
        Me.Label263.TabIndex = 635
        Me.Label263.Text = "Affiliation (Organizations that you are a member of - such as NJN, SJR, CAJP):"
        Me.Label263.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCompanyHeader
        '
        Me.lblCompanyHeader.BackColor = System.Drawing.Color.Transparent
        Me.lblCompanyHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCompanyHeader.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompanyHeader.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCompanyHeader.Location = New System.Drawing.Point(10, 19)
        Me.lblCompanyHeader.Name = "lblCompanyHeader"
        Me.lblCompanyHeader.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCompanyHeader.Size = New System.Drawing.Size(515, 33)
        Me.lblCompanyHeader.TabIndex = 372
        Me.lblCompanyHeader.Text = "Company Information"
        Me.lblCompanyHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label164
        '
        Me.Label164.BackColor = System.Drawing.Color.Transparent
        Me.Label164.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label164.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label164.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label164.Location = New System.Drawing.Point(11, 294)
        Me.Label164.Name = "Label164"
        Me.Label164.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label164.Size = New System.Drawing.Size(97, 15)
        Me.Label164.TabIndex = 369
        Me.Label164.Text = "Web Site:"
        Me.Label164.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCompanyWebSite
        '
        Me.txtCompanyWebSite.AcceptsReturn = True
        Me.txtCompanyWebSite.BackColor = System.Drawing.SystemColors.Window
        Me.txtCompanyWebSite.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCompanyWebSite.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompanyWebSite.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCompanyWebSite.Location = New System.Drawing.Point(112, 292)
        Me.txtCompanyWebSite.MaxLength = 40
        Me.txtCompanyWebSite.Name = "txtCompanyWebSite"
        Me.txtCompanyWebSite.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCompanyWebSite.Size = New System.Drawing.Size(370, 22)
        Me.txtCompanyWebSite.TabIndex = 8
        '
        'txtCompanyAddress2
        '
        Me.txtCompanyAddress2.AcceptsReturn = True
        Me.txtCompanyAddress2.BackColor = System.Drawing.SystemColors.Window
        Me.txtCompanyAddress2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCompanyAddress2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompanyAddress2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCompanyAddress2.Location = New System.Drawing.Point(112, 155)
        Me.txtCompanyAddress2.MaxLength = 50
        Me.txtCompanyAddress2.Name = "txtCompanyAddress2"
        Me.txtCompanyAddress2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCompanyAddress2.Size = New System.Drawing.Size(406, 22)
        Me.txtCompanyAddress2.TabIndex = 3
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label27.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(11, 265)
        Me.Label27.Name = "Label27"
        Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label27.Size = New System.Drawing.Size(97, 15)
        Me.Label27.TabIndex = 356
        Me.Label27.Text = "Email:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label28.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label28.Location = New System.Drawing.Point(11, 238)
        Me.Label28.Name = "Label28"
        Me.Label28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label28.Size = New System.Drawing.Size(97, 15)
        Me.Label28.TabIndex = 357
        Me.Label28.Text = "Fax:"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label29.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label29.Location = New System.Drawing.Point(11, 211)
        Me.Label29.Name = "Label29"
        Me.Label29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label29.Size = New System.Drawing.Size(97, 15)
        Me.Label29.TabIndex = 358
        Me.Label29.Text = "Phone2:"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label30.Location = New System.Drawing.Point(11, 184)
        Me.Label30.Name = "Label30"
        Me.Label30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label30.Size = New System.Drawing.Size(97, 15)
        Me.Label30.TabIndex = 359
        Me.Label30.Text = "Phone1:"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label31.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(11, 157)
        Me.Label31.Name = "Label31"
        Me.Label31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label31.Size = New System.Drawing.Size(97, 15)
        Me.Label31.TabIndex = 360
        Me.Label31.Text = "City, State, Zip:"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCompanyFax
        '
        Me.txtCompanyFax.AcceptsReturn = True
        Me.txtCompanyFax.BackColor = System.Drawing.SystemColors.Window
        Me.txtCompanyFax.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCompanyFax.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompanyFax.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCompanyFax.Location = New System.Drawing.Point(112, 236)
        Me.txtCompanyFax.MaxLength = 25
        Me.txtCompanyFax.Name = "txtCompanyFax"
        Me.txtCompanyFax.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCompanyFax.Size = New System.Drawing.Size(130, 22)
        Me.txtCompanyFax.TabIndex = 6
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label32.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Location = New System.Drawing.Point(11, 130)
        Me.Label32.Name = "Label32"
        Me.Label32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label32.Size = New System.Drawing.Size(97, 15)
        Me.Label32.TabIndex = 361
        Me.Label32.Text = "Address:"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCompanyPhone2
        '
        Me.txtCompanyPhone2.AcceptsReturn = True
        Me.txtCompanyPhone2.BackColor = System.Drawing.SystemColors.Window
        Me.txtCompanyPhone2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCompanyPhone2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompanyPhone2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCompanyPhone2.Location = New System.Drawing.Point(112, 209)
        Me.txtCompanyPhone2.MaxLength = 25
        Me.txtCompanyPhone2.Name = "txtCompanyPhone2"
        Me.txtCompanyPhone2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCompanyPhone2.Size = New System.Drawing.Size(130, 22)
        Me.txtCompanyPhone2.TabIndex = 5
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label33.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.Location = New System.Drawing.Point(11, 103)
        Me.Label33.Name = "Label33"
        Me.Label33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label33.Size = New System.Drawing.Size(97, 15)
        Me.Label33.TabIndex = 362
        Me.Label33.Text = "Contact Name:"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCompanyPhone1
        '
        Me.txtCompanyPhone1.AcceptsReturn = True
        Me.txtCompanyPhone1.BackColor = System.Drawing.SystemColors.Window
        Me.txtCompanyPhone1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCompanyPhone1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompanyPhone1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCompanyPhone1.Location = New System.Drawing.Point(112, 182)
        Me.txtCompanyPhone1.MaxLength = 25
        Me.txtCompanyPhone1.Name = "txtCompanyPhone1"
        Me.txtCompanyPhone1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCompanyPhone1.Size = New System.Drawing.Size(130, 22)
        Me.txtCompanyPhone1.TabIndex = 4
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label34.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label34.Location = New System.Drawing.Point(11, 76)
        Me.Label34.Name = "Label34"
        Me.Label34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label34.Size = New System.Drawing.Size(97, 15)
        Me.Label34.TabIndex = 363
        Me.Label34.Text = "Co. Name:"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Line5
        '
        Me.Line5.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line5.Location = New System.Drawing.Point(522, 62)
        Me.Line5.Name = "Line5"
        Me.Line5.Size = New System.Drawing.Size(3, 402)
        Me.Line5.TabIndex = 367
        '
        'txtCompanyAddress1
        '
        Me.txtCompanyAddress1.AcceptsReturn = True
        Me.txtCompanyAddress1.BackColor = System.Drawing.SystemColors.Window
        Me.txtCompanyAddress1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCompanyAddress1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompanyAddress1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCompanyAddress1.Location = New System.Drawing.Point(112, 128)
        Me.txtCompanyAddress1.MaxLength = 60
        Me.txtCompanyAddress1.Name = "txtCompanyAddress1"
        Me.txtCompanyAddress1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCompanyAddress1.Size = New System.Drawing.Size(406, 22)
        Me.txtCompanyAddress1.TabIndex = 2
        '
        'Line6
        '
        Me.Line6.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line6.Location = New System.Drawing.Point(7, 62)
        Me.Line6.Name = "Line6"
        Me.Line6.Size = New System.Drawing.Size(957, 3)
        Me.Line6.TabIndex = 366
        '
        'txtCompanyContact
        '
        Me.txtCompanyContact.AcceptsReturn = True
        Me.txtCompanyContact.BackColor = System.Drawing.SystemColors.Window
        Me.txtCompanyContact.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCompanyContact.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompanyContact.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCompanyContact.Location = New System.Drawing.Point(112, 101)
        Me.txtCompanyContact.MaxLength = 50
        Me.txtCompanyContact.Name = "txtCompanyContact"
        Me.txtCompanyContact.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCompanyContact.Size = New System.Drawing.Size(406, 22)
        Me.txtCompanyContact.TabIndex = 1
        '
        'Line7
        '
        Me.Line7.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line7.Location = New System.Drawing.Point(7, 462)
        Me.Line7.Name = "Line7"
        Me.Line7.Size = New System.Drawing.Size(958, 3)
        Me.Line7.TabIndex = 365
        '
        'txtCompanyName
        '
        Me.txtCompanyName.AcceptsReturn = True
        Me.txtCompanyName.BackColor = System.Drawing.SystemColors.Window
        Me.txtCompanyName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCompanyName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompanyName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCompanyName.Location = New System.Drawing.Point(112, 74)
        Me.txtCompanyName.MaxLength = 50
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCompanyName.Size = New System.Drawing.Size(406, 22)
        Me.txtCompanyName.TabIndex = 0
        '
        'Line8
        '
        Me.Line8.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line8.Location = New System.Drawing.Point(7, 62)
        Me.Line8.Name = "Line8"
        Me.Line8.Size = New System.Drawing.Size(3, 402)
        Me.Line8.TabIndex = 364
        '
        'txtCompanyEmail
        '
        Me.txtCompanyEmail.AcceptsReturn = True
        Me.txtCompanyEmail.BackColor = System.Drawing.SystemColors.Window
        Me.txtCompanyEmail.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCompanyEmail.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompanyEmail.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCompanyEmail.Location = New System.Drawing.Point(112, 263)
        Me.txtCompanyEmail.MaxLength = 75
        Me.txtCompanyEmail.Name = "txtCompanyEmail"
        Me.txtCompanyEmail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCompanyEmail.Size = New System.Drawing.Size(370, 22)
        Me.txtCompanyEmail.TabIndex = 7
        '
        'TabAttachedDocuments
        '
        Me.TabAttachedDocuments.BackgroundImage = Global.MelvaNex.My.Resources.Resources.lgrey016
        Me.TabAttachedDocuments.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabAttachedDocuments.Controls.Add(Me.LinkLabel2)
        Me.TabAttachedDocuments.Controls.Add(Me.Panel18)
        Me.TabAttachedDocuments.Location = New System.Drawing.Point(4, 109)
        Me.TabAttachedDocuments.Name = "TabAttachedDocuments"
        Me.TabAttachedDocuments.Size = New System.Drawing.Size(976, 502)
        Me.TabAttachedDocuments.TabIndex = 27
        Me.TabAttachedDocuments.Text = "  Attached Documents  "
        Me.TabAttachedDocuments.UseVisualStyleBackColor = True
        '
        'LinkLabel2
        '
        Me.LinkLabel2.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel2.Location = New System.Drawing.Point(3, 89)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(968, 24)
        Me.LinkLabel2.TabIndex = 1506
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Click for Instructions for Attached Documents, Mail Merge, and Non Scheduled Docum" &
    "ents"
        Me.LinkLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel18
        '
        Me.Panel18.BackgroundImage = Global.MelvaNex.My.Resources.Resources.lgrey016
        Me.Panel18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel18.Controls.Add(Me.Label692)
        Me.Panel18.Controls.Add(Me.Label681)
        Me.Panel18.Controls.Add(Me.Label680)
        Me.Panel18.Controls.Add(Me.Label679)
        Me.Panel18.Controls.Add(Me.Label677)
        Me.Panel18.Controls.Add(Me.lblNonSchDocsPath)
        Me.Panel18.Controls.Add(Me.lblMergeDocsPath)
        Me.Panel18.Controls.Add(Me.lblAttDocsPath)
        Me.Panel18.Controls.Add(Me.cmdMergeDocsPath)
        Me.Panel18.Controls.Add(Me.cmdNonSchDocsPath)
        Me.Panel18.Controls.Add(Me.cmdAttDocsPath)
        Me.Panel18.Location = New System.Drawing.Point(141, 161)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(693, 177)
        Me.Panel18.TabIndex = 1592
        '
        'Label692
        '
        Me.Label692.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label692.Location = New System.Drawing.Point(10, 123)
        Me.Label692.Name = "Label692"
        Me.Label692.Size = New System.Drawing.Size(660, 2)
        Me.Label692.TabIndex = 1505
        '
        'Label681
        '
        Me.Label681.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label681.Location = New System.Drawing.Point(10, 67)
        Me.Label681.Name = "Label681"
        Me.Label681.Size = New System.Drawing.Size(660, 2)
        Me.Label681.TabIndex = 1504
        '
        'Label680
        '
        Me.Label680.AutoSize = True
        Me.Label680.BackColor = System.Drawing.Color.Transparent
        Me.Label680.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label680.Location = New System.Drawing.Point(105, 134)
        Me.Label680.Name = "Label680"
        Me.Label680.Size = New System.Drawing.Size(217, 16)
        Me.Label680.TabIndex = 1503
        Me.Label680.Text = "Non Scheduled Documents Folder:"
        Me.Label680.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label679
        '
        Me.Label679.AutoSize = True
        Me.Label679.BackColor = System.Drawing.Color.Transparent
        Me.Label679.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label679.Location = New System.Drawing.Point(105, 78)
        Me.Label679.Name = "Label679"
        Me.Label679.Size = New System.Drawing.Size(191, 16)
        Me.Label679.TabIndex = 1502
        Me.Label679.Text = "Mail Merge Documents Folder:"
        Me.Label679.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label677
        '
        Me.Label677.AutoSize = True
        Me.Label677.BackColor = System.Drawing.Color.Transparent
        Me.Label677.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label677.Location = New System.Drawing.Point(105, 22)
        Me.Label677.Name = "Label677"
        Me.Label677.Size = New System.Drawing.Size(177, 16)
        Me.Label677.TabIndex = 1501
        Me.Label677.Text = "Attached Documents Folder:"
        Me.Label677.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblNonSchDocsPath
        '
        Me.lblNonSchDocsPath.BackColor = System.Drawing.SystemColors.Info
        Me.lblNonSchDocsPath.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNonSchDocsPath.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNonSchDocsPath.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNonSchDocsPath.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNonSchDocsPath.Location = New System.Drawing.Point(105, 154)
        Me.lblNonSchDocsPath.Name = "lblNonSchDocsPath"
        Me.lblNonSchDocsPath.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNonSchDocsPath.Size = New System.Drawing.Size(565, 22)
        Me.lblNonSchDocsPath.TabIndex = 1500
        Me.lblNonSchDocsPath.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblMergeDocsPath
        '
        Me.lblMergeDocsPath.BackColor = System.Drawing.SystemColors.Info
        Me.lblMergeDocsPath.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMergeDocsPath.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMergeDocsPath.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMergeDocsPath.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMergeDocsPath.Location = New System.Drawing.Point(105, 98)
        Me.lblMergeDocsPath.Name = "lblMergeDocsPath"
        Me.lblMergeDocsPath.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMergeDocsPath.Size = New System.Drawing.Size(565, 22)
        Me.lblMergeDocsPath.TabIndex = 1499
        Me.lblMergeDocsPath.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAttDocsPath
        '
        Me.lblAttDocsPath.BackColor = System.Drawing.SystemColors.Info
        Me.lblAttDocsPath.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAttDocsPath.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAttDocsPath.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAttDocsPath.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAttDocsPath.Location = New System.Drawing.Point(105, 42)
        Me.lblAttDocsPath.Name = "lblAttDocsPath"
        Me.lblAttDocsPath.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAttDocsPath.Size = New System.Drawing.Size(565, 22)
        Me.lblAttDocsPath.TabIndex = 1498
        Me.lblAttDocsPath.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdMergeDocsPath
        '
        Me.cmdMergeDocsPath.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMergeDocsPath.Location = New System.Drawing.Point(11, 84)
        Me.cmdMergeDocsPath.Name = "cmdMergeDocsPath"
        Me.cmdMergeDocsPath.Size = New System.Drawing.Size(80, 30)
        Me.cmdMergeDocsPath.TabIndex = 658
        Me.cmdMergeDocsPath.Text = "Browse"
        Me.cmdMergeDocsPath.UseVisualStyleBackColor = True
        '
        'cmdNonSchDocsPath
        '
        Me.cmdNonSchDocsPath.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNonSchDocsPath.Location = New System.Drawing.Point(11, 140)
        Me.cmdNonSchDocsPath.Name = "cmdNonSchDocsPath"
        Me.cmdNonSchDocsPath.Size = New System.Drawing.Size(80, 30)
        Me.cmdNonSchDocsPath.TabIndex = 657
        Me.cmdNonSchDocsPath.Text = "Browse"
        Me.cmdNonSchDocsPath.UseVisualStyleBackColor = True
        '
        'cmdAttDocsPath
        '
        Me.cmdAttDocsPath.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAttDocsPath.Location = New System.Drawing.Point(11, 28)
        Me.cmdAttDocsPath.Name = "cmdAttDocsPath"
        Me.cmdAttDocsPath.Size = New System.Drawing.Size(80, 30)
        Me.cmdAttDocsPath.TabIndex = 656
        Me.cmdAttDocsPath.Text = "Browse"
        Me.cmdAttDocsPath.UseVisualStyleBackColor = True
        '
        'TabClientWatch
        '
        Me.TabClientWatch.BackColor = System.Drawing.Color.Transparent
        Me.TabClientWatch.BackgroundImage = Global.MelvaNex.My.Resources.Resources.lgrey016
        Me.TabClientWatch.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabClientWatch.Controls.Add(Me.pnlClientWatch)
        Me.TabClientWatch.Controls.Add(Me.lblListHeader)
        Me.TabClientWatch.Controls.Add(Me.Label340)
        Me.TabClientWatch.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabClientWatch.Location = New System.Drawing.Point(4, 109)
        Me.TabClientWatch.Name = "TabClientWatch"
        Me.TabClientWatch.Size = New System.Drawing.Size(976, 502)
        Me.TabClientWatch.TabIndex = 13
        Me.TabClientWatch.Text = "  Client Watch  "
        Me.TabClientWatch.UseVisualStyleBackColor = True
        '
        'pnlClientWatch
        '
        Me.pnlClientWatch.BackgroundImage = Global.MelvaNex.My.Resources.Resources.lgrey016
        Me.pnlClientWatch.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlClientWatch.Controls.Add(Me.cmdSave1)
        Me.pnlClientWatch.Controls.Add(Me.Label277)
        Me.pnlClientWatch.Controls.Add(Me.lstAccess)
        Me.pnlClientWatch.Controls.Add(Me.Label275)
        Me.pnlClientWatch.Controls.Add(Me.cmdCreditorsWith)
        Me.pnlClientWatch.Controls.Add(Me.Label271)
        Me.pnlClientWatch.Controls.Add(Me.txtCNumber)
        Me.pnlClientWatch.Controls.Add(Me.txtClientUser)
        Me.pnlClientWatch.Controls.Add(Me.cmdCreditorsWithOut)
        Me.pnlClientWatch.Controls.Add(Me.txtClientPass)
        Me.pnlClientWatch.Controls.Add(Me.Label276)
        Me.pnlClientWatch.Controls.Add(Me.txtCompanyUser)
        Me.pnlClientWatch.Controls.Add(Me.lblClientName)
        Me.pnlClientWatch.Controls.Add(Me.Label274)
        Me.pnlClientWatch.Controls.Add(Me.Label272)
        Me.pnlClientWatch.Controls.Add(Me.Label273)
        Me.pnlClientWatch.Location = New System.Drawing.Point(1, 1)
        Me.pnlClientWatch.Name = "pnlClientWatch"
        Me.pnlClientWatch.Size = New System.Drawing.Size(970, 521)
        Me.pnlClientWatch.TabIndex = 1679
        '
        'cmdSave1
        '
        Me.cmdSave1.AutoSize = True
        Me.cmdSave1.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSave1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSave1.Enabled = False
        Me.cmdSave1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSave1.Location = New System.Drawing.Point(724, 406)
        Me.cmdSave1.Name = "cmdSave1"
        Me.cmdSave1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSave1.Size = New System.Drawing.Size(83, 34)
        Me.cmdSave1.TabIndex = 674
        Me.cmdSave1.TabStop = False
        Me.cmdSave1.Text = "Save"
        Me.cmdSave1.UseVisualStyleBackColor = True
        '
        'Label277
        '
        Me.Label277.AutoSize = True
        Me.Label277.BackColor = System.Drawing.Color.Transparent
        Me.Label277.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label277.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label277.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label277.Location = New System.Drawing.Point(847, 361)
        Me.Label277.Name = "Label277"
        Me.Label277.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label277.Size = New System.Drawing.Size(112, 30)
        Me.Label277.TabIndex = 1528
        Me.Label277.Text = "A - Z : 0 - 9 Only" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Not Case Sensitive"
        '
        'lstAccess
        '
        Me.lstAccess.BackColor = System.Drawing.SystemColors.Window
        Me.lstAccess.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstAccess.Enabled = False
        Me.lstAccess.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstAccess.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstAccess.ItemHeight = 21
        Me.lstAccess.Location = New System.Drawing.Point(15, 47)
        Me.lstAccess.Name = "lstAccess"
        Me.lstAccess.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstAccess.Size = New System.Drawing.Size(465, 277)
        Me.lstAccess.Sorted = True
        Me.lstAccess.TabIndex = 675
        Me.lstAccess.TabStop = False
        '
        'Label275
        '
        Me.Label275.AutoSize = True
        Me.Label275.BackColor = System.Drawing.Color.Transparent
        Me.Label275.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label275.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label275.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label275.Location = New System.Drawing.Point(847, 276)
        Me.Label275.Name = "Label275"
        Me.Label275.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label275.Size = New System.Drawing.Size(112, 30)
        Me.Label275.TabIndex = 1527
        Me.Label275.Text = "A - Z : 0 - 9 Only" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Not Case Sensitive"
        '
        'cmdCreditorsWith
        '
        Me.cmdCreditorsWith.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCreditorsWith.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCreditorsWith.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCreditorsWith.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCreditorsWith.Location = New System.Drawing.Point(15, 379)
        Me.cmdCreditorsWith.Name = "cmdCreditorsWith"
        Me.cmdCreditorsWith.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCreditorsWith.Size = New System.Drawing.Size(210, 31)
        Me.cmdCreditorsWith.TabIndex = 676
        Me.cmdCreditorsWith.TabStop = False
        Me.cmdCreditorsWith.Text = "Creditors WITH Access"
        Me.cmdCreditorsWith.UseVisualStyleBackColor = True
        '
        'Label271
        '
        Me.Label271.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label271.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label271.Location = New System.Drawing.Point(486, 20)
        Me.Label271.Name = "Label271"
        Me.Label271.Size = New System.Drawing.Size(481, 243)
        Me.Label271.TabIndex = 678
        Me.Label271.Text = resources.GetString("Label271.Text")
        '
        'txtCNumber
        '
        Me.txtCNumber.AcceptsReturn = True
        Me.txtCNumber.BackColor = System.Drawing.SystemColors.Window
        Me.txtCNumber.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCNumber.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCNumber.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCNumber.Location = New System.Drawing.Point(566, 411)
        Me.txtCNumber.MaxLength = 50
        Me.txtCNumber.Name = "txtCNumber"
        Me.txtCNumber.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCNumber.Size = New System.Drawing.Size(123, 22)
        Me.txtCNumber.TabIndex = 1525
        Me.txtCNumber.TabStop = False
        Me.txtCNumber.Visible = False
        '
        'txtClientUser
        '
        Me.txtClientUser.AcceptsReturn = True
        Me.txtClientUser.BackColor = System.Drawing.SystemColors.Window
        Me.txtClientUser.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtClientUser.Enabled = False
        Me.txtClientUser.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClientUser.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtClientUser.Location = New System.Drawing.Point(691, 351)
        Me.txtClientUser.MaxLength = 25
        Me.txtClientUser.Name = "txtClientUser"
        Me.txtClientUser.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtClientUser.Size = New System.Drawing.Size(150, 22)
        Me.txtClientUser.TabIndex = 2
        '
        'cmdCreditorsWithOut
        '
        Me.cmdCreditorsWithOut.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCreditorsWithOut.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCreditorsWithOut.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCreditorsWithOut.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCreditorsWithOut.Location = New System.Drawing.Point(232, 379)
        Me.cmdCreditorsWithOut.Name = "cmdCreditorsWithOut"
        Me.cmdCreditorsWithOut.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCreditorsWithOut.Size = New System.Drawing.Size(248, 31)
        Me.cmdCreditorsWithOut.TabIndex = 1524
        Me.cmdCreditorsWithOut.TabStop = False
        Me.cmdCreditorsWithOut.Text = "Creditors WITHOUT Access"
        Me.cmdCreditorsWithOut.UseVisualStyleBackColor = True
        '
        'txtClientPass
        '
        Me.txtClientPass.AcceptsReturn = True
        Me.txtClientPass.BackColor = System.Drawing.SystemColors.Window
        Me.txtClientPass.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtClientPass.Enabled = False
        Me.txtClientPass.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtClientPass.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtClientPass.Location = New System.Drawing.Point(691, 378)
        Me.txtClientPass.MaxLength = 25
        Me.txtClientPass.Name = "txtClientPass"
        Me.txtClientPass.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtClientPass.Size = New System.Drawing.Size(150, 22)
        Me.txtClientPass.TabIndex = 3
        '
        'Label276
        '
        Me.Label276.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label276.Location = New System.Drawing.Point(516, 305)
        Me.Label276.Name = "Label276"
        Me.Label276.Size = New System.Drawing.Size(325, 3)
        Me.Label276.TabIndex = 1523
        '
        'txtCompanyUser
        '
        Me.txtCompanyUser.AcceptsReturn = True
        Me.txtCompanyUser.BackColor = System.Drawing.SystemColors.Window
        Me.txtCompanyUser.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCompanyUser.Enabled = False
        Me.txtCompanyUser.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompanyUser.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCompanyUser.Location = New System.Drawing.Point(691, 280)
        Me.txtCompanyUser.MaxLength = 25
        Me.txtCompanyUser.Name = "txtCompanyUser"
        Me.txtCompanyUser.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCompanyUser.Size = New System.Drawing.Size(150, 22)
        Me.txtCompanyUser.TabIndex = 1
        Me.txtCompanyUser.TabStop = False
        '
        'lblClientName
        '
        Me.lblClientName.BackColor = System.Drawing.SystemColors.Info
        Me.lblClientName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblClientName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblClientName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClientName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblClientName.Location = New System.Drawing.Point(540, 324)
        Me.lblClientName.Name = "lblClientName"
        Me.lblClientName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblClientName.Size = New System.Drawing.Size(301, 22)
        Me.lblClientName.TabIndex = 1522
        Me.lblClientName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label274
        '
        Me.Label274.BackColor = System.Drawing.Color.Transparent
        Me.Label274.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label274.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label274.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label274.Location = New System.Drawing.Point(514, 381)
        Me.Label274.Name = "Label274"
        Me.Label274.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label274.Size = New System.Drawing.Size(175, 17)
        Me.Label274.TabIndex = 1519
        Me.Label274.Text = "Client Password:"
        Me.Label274.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label272
        '
        Me.Label272.BackColor = System.Drawing.Color.Transparent
        Me.Label272.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label272.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label272.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label272.Location = New System.Drawing.Point(489, 283)
        Me.Label272.Name = "Label272"
        Me.Label272.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label272.Size = New System.Drawing.Size(200, 17)
        Me.Label272.TabIndex = 1521
        Me.Label272.Text = "Your Company User Name:"
        Me.Label272.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label273
        '
        Me.Label273.BackColor = System.Drawing.Color.Transparent
        Me.Label273.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label273.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label273.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label273.Location = New System.Drawing.Point(511, 354)
        Me.Label273.Name = "Label273"
        Me.Label273.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label273.Size = New System.Drawing.Size(178, 17)
        Me.Label273.TabIndex = 1520
        Me.Label273.Text = "Client User Name:"
        Me.Label273.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblListHeader
        '
        Me.lblListHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblListHeader.ForeColor = System.Drawing.Color.Red
        Me.lblListHeader.Location = New System.Drawing.Point(36, 21)
        Me.lblListHeader.Name = "lblListHeader"
        Me.lblListHeader.Size = New System.Drawing.Size(445, 24)
        Me.lblListHeader.TabIndex = 1526
        Me.lblListHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label340
        '
        Me.Label340.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label340.ForeColor = System.Drawing.Color.Red
        Me.Label340.Location = New System.Drawing.Point(152, 236)
        Me.Label340.Name = "Label340"
        Me.Label340.Size = New System.Drawing.Size(674, 63)
        Me.Label340.TabIndex = 1678
        Me.Label340.Text = "You Need an Internet Connection to Use This Feature!  Or You Have Logged In From " &
    "a Remote Computer!"
        Me.Label340.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabColors
        '
        Me.TabColors.BackColor = System.Drawing.Color.Transparent
        Me.TabColors.BackgroundImage = Global.MelvaNex.My.Resources.Resources.lgrey016
        Me.TabColors.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabColors.Controls.Add(Me.pnlColors)
        Me.TabColors.Controls.Add(Me.Label404)
        Me.TabColors.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabColors.Location = New System.Drawing.Point(4, 109)
        Me.TabColors.Name = "TabColors"
        Me.TabColors.Size = New System.Drawing.Size(976, 502)
        Me.TabColors.TabIndex = 4
        Me.TabColors.Text = "  Colors  "
        Me.TabColors.UseVisualStyleBackColor = True
        '
        'pnlColors
        '
        Me.pnlColors.BackgroundImage = Global.MelvaNex.My.Resources.Resources.lgrey016
        Me.pnlColors.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlColors.Controls.Add(Me.Label173)
        Me.pnlColors.Controls.Add(Me.Label241)
        Me.pnlColors.Controls.Add(Me.cmdColor1)
        Me.pnlColors.Controls.Add(Me.Label239)
        Me.pnlColors.Controls.Add(Me.cmdColor4)
        Me.pnlColors.Controls.Add(Me.Label240)
        Me.pnlColors.Controls.Add(Me.cmdColor6)
        Me.pnlColors.Controls.Add(Me.cmdFont7)
        Me.pnlColors.Controls.Add(Me.cmdColor5)
        Me.pnlColors.Controls.Add(Me.cmdFont2)
        Me.pnlColors.Controls.Add(Me.cmdColor3)
        Me.pnlColors.Controls.Add(Me.cmdFont3)
        Me.pnlColors.Controls.Add(Me.cmdColor2)
        Me.pnlColors.Controls.Add(Me.cmdFont5)
        Me.pnlColors.Controls.Add(Me.cmdDefault2)
        Me.pnlColors.Controls.Add(Me.cmdFont6)
        Me.pnlColors.Controls.Add(Me.cmdDefault6)
        Me.pnlColors.Controls.Add(Me.cmdFont4)
        Me.pnlColors.Controls.Add(Me.cmdDefault4)
        Me.pnlColors.Controls.Add(Me.cmdFont1)
        Me.pnlColors.Controls.Add(Me.cmdDefault3)
        Me.pnlColors.Controls.Add(Me.cmdDefault5)
        Me.pnlColors.Controls.Add(Me.Label172)
        Me.pnlColors.Controls.Add(Me.cmdDefault1)
        Me.pnlColors.Controls.Add(Me.Label114)
        Me.pnlColors.Controls.Add(Me.cmdColor7)
        Me.pnlColors.Controls.Add(Me.Label113)
        Me.pnlColors.Controls.Add(Me.cmdDefault7)
        Me.pnlColors.Controls.Add(Me.Label112)
        Me.pnlColors.Controls.Add(Me.Label110)
        Me.pnlColors.Controls.Add(Me.Label111)
        Me.pnlColors.Location = New System.Drawing.Point(1, 1)
        Me.pnlColors.Name = "pnlColors"
        Me.pnlColors.Size = New System.Drawing.Size(970, 521)
        Me.pnlColors.TabIndex = 371
        '
        'Label173
        '
        Me.Label173.BackColor = System.Drawing.Color.Transparent
        Me.Label173.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label173.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label173.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label173.Location = New System.Drawing.Point(9, 86)
        Me.Label173.Name = "Label173"
        Me.Label173.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label173.Size = New System.Drawing.Size(202, 33)
        Me.Label173.TabIndex = 360
        Me.Label173.Text = "This is the color of a 'button' when your mouse cursor passes over it."
        Me.Label173.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label241
        '
        Me.Label241.AutoSize = True
        Me.Label241.BackColor = System.Drawing.Color.Transparent
        Me.Label241.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label241.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label241.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label241.Location = New System.Drawing.Point(608, 91)
        Me.Label241.Name = "Label241"
        Me.Label241.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label241.Size = New System.Drawing.Size(199, 15)
        Me.Label241.TabIndex = 370
        Me.Label241.Text = "This is the FONT color of  a 'button'."
        Me.Label241.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdColor1
        '
        Me.cmdColor1.BackColor = System.Drawing.Color.Orange
        Me.cmdColor1.Location = New System.Drawing.Point(237, 110)
        Me.cmdColor1.Name = "cmdColor1"
        Me.cmdColor1.Size = New System.Drawing.Size(70, 27)
        Me.cmdColor1.TabIndex = 103
        Me.cmdColor1.TabStop = False
        Me.cmdColor1.UseVisualStyleBackColor = False
        '
        'Label239
        '
        Me.Label239.AutoSize = True
        Me.Label239.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label239.Location = New System.Drawing.Point(491, 302)
        Me.Label239.Name = "Label239"
        Me.Label239.Size = New System.Drawing.Size(103, 13)
        Me.Label239.TabIndex = 369
        Me.Label239.Text = "Windows Default"
        '
        'cmdColor4
        '
        Me.cmdColor4.BackColor = System.Drawing.Color.Aquamarine
        Me.cmdColor4.Location = New System.Drawing.Point(237, 206)
        Me.cmdColor4.Name = "cmdColor4"
        Me.cmdColor4.Size = New System.Drawing.Size(70, 27)
        Me.cmdColor4.TabIndex = 104
        Me.cmdColor4.TabStop = False
        Me.cmdColor4.UseVisualStyleBackColor = False
        '
        'Label240
        '
        Me.Label240.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label240.Location = New System.Drawing.Point(497, 91)
        Me.Label240.Name = "Label240"
        Me.Label240.Size = New System.Drawing.Size(90, 13)
        Me.Label240.TabIndex = 368
        Me.Label240.Text = "Font Color"
        Me.Label240.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdColor6
        '
        Me.cmdColor6.BackColor = System.Drawing.Color.Gold
        Me.cmdColor6.Location = New System.Drawing.Point(237, 270)
        Me.cmdColor6.Name = "cmdColor6"
        Me.cmdColor6.Size = New System.Drawing.Size(70, 27)
        Me.cmdColor6.TabIndex = 105
        Me.cmdColor6.TabStop = False
        Me.cmdColor6.UseVisualStyleBackColor = False
        '
        'cmdFont7
        '
        Me.cmdFont7.BackColor = System.Drawing.SystemColors.Control
        Me.cmdFont7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFont7.Location = New System.Drawing.Point(497, 320)
        Me.cmdFont7.Name = "cmdFont7"
        Me.cmdFont7.Size = New System.Drawing.Size(110, 27)
        Me.cmdFont7.TabIndex = 367
        Me.cmdFont7.TabStop = False
        Me.cmdFont7.Text = "Color"
        Me.cmdFont7.UseVisualStyleBackColor = False
        '
        'cmdColor5
        '
        Me.cmdColor5.BackColor = System.Drawing.Color.Plum
        Me.cmdColor5.Location = New System.Drawing.Point(237, 238)
        Me.cmdColor5.Name = "cmdColor5"
        Me.cmdColor5.Size = New System.Drawing.Size(70, 27)
        Me.cmdColor5.TabIndex = 106
        Me.cmdColor5.TabStop = False
        Me.cmdColor5.UseVisualStyleBackColor = False
        '
        'cmdFont2
        '
        Me.cmdFont2.BackColor = System.Drawing.SystemColors.Control
        Me.cmdFont2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFont2.ForeColor = System.Drawing.Color.Maroon
        Me.cmdFont2.Location = New System.Drawing.Point(497, 142)
        Me.cmdFont2.Name = "cmdFont2"
        Me.cmdFont2.Size = New System.Drawing.Size(110, 27)
        Me.cmdFont2.TabIndex = 366
        Me.cmdFont2.TabStop = False
        Me.cmdFont2.Text = "Color"
        Me.cmdFont2.UseVisualStyleBackColor = False
        '
        'cmdColor3
        '
        Me.cmdColor3.BackColor = System.Drawing.Color.LawnGreen
        Me.cmdColor3.Location = New System.Drawing.Point(237, 174)
        Me.cmdColor3.Name = "cmdColor3"
        Me.cmdColor3.Size = New System.Drawing.Size(70, 27)
        Me.cmdColor3.TabIndex = 107
        Me.cmdColor3.TabStop = False
        Me.cmdColor3.UseVisualStyleBackColor = False
        '
        'cmdFont3
        '
        Me.cmdFont3.BackColor = System.Drawing.SystemColors.Control
        Me.cmdFont3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFont3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmdFont3.Location = New System.Drawing.Point(497, 174)
        Me.cmdFont3.Name = "cmdFont3"
        Me.cmdFont3.Size = New System.Drawing.Size(110, 27)
        Me.cmdFont3.TabIndex = 365
        Me.cmdFont3.TabStop = False
        Me.cmdFont3.Text = "Color"
        Me.cmdFont3.UseVisualStyleBackColor = False
        '
        'cmdColor2
        '
        Me.cmdColor2.BackColor = System.Drawing.Color.Yellow
        Me.cmdColor2.Location = New System.Drawing.Point(237, 142)
        Me.cmdColor2.Name = "cmdColor2"
        Me.cmdColor2.Size = New System.Drawing.Size(70, 27)
        Me.cmdColor2.TabIndex = 108
        Me.cmdColor2.TabStop = False
        Me.cmdColor2.UseVisualStyleBackColor = False
        '
        'cmdFont5
        '
        Me.cmdFont5.BackColor = System.Drawing.SystemColors.Control
        Me.cmdFont5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFont5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdFont5.Location = New System.Drawing.Point(497, 238)
        Me.cmdFont5.Name = "cmdFont5"
        Me.cmdFont5.Size = New System.Drawing.Size(110, 27)
        Me.cmdFont5.TabIndex = 364
        Me.cmdFont5.TabStop = False
        Me.cmdFont5.Text = "Color"
        Me.cmdFont5.UseVisualStyleBackColor = False
        '
        'cmdDefault2
        '
        Me.cmdDefault2.BackColor = System.Drawing.Color.Gainsboro
        Me.cmdDefault2.Location = New System.Drawing.Point(367, 142)
        Me.cmdDefault2.Name = "cmdDefault2"
        Me.cmdDefault2.Size = New System.Drawing.Size(70, 27)
        Me.cmdDefault2.TabIndex = 109
        Me.cmdDefault2.TabStop = False
        Me.cmdDefault2.UseVisualStyleBackColor = False
        '
        'cmdFont6
        '
        Me.cmdFont6.BackColor = System.Drawing.SystemColors.Control
        Me.cmdFont6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFont6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdFont6.Location = New System.Drawing.Point(497, 270)
        Me.cmdFont6.Name = "cmdFont6"
        Me.cmdFont6.Size = New System.Drawing.Size(110, 27)
        Me.cmdFont6.TabIndex = 363
        Me.cmdFont6.TabStop = False
        Me.cmdFont6.Text = "Color"
        Me.cmdFont6.UseVisualStyleBackColor = False
        '
        'cmdDefault6
        '
        Me.cmdDefault6.BackColor = System.Drawing.Color.PeachPuff
        Me.cmdDefault6.Location = New System.Drawing.Point(367, 270)
        Me.cmdDefault6.Name = "cmdDefault6"
        Me.cmdDefault6.Size = New System.Drawing.Size(70, 27)
        Me.cmdDefault6.TabIndex = 110
        Me.cmdDefault6.TabStop = False
        Me.cmdDefault6.UseVisualStyleBackColor = False
        '
        'cmdFont4
        '
        Me.cmdFont4.BackColor = System.Drawing.SystemColors.Control
        Me.cmdFont4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFont4.ForeColor = System.Drawing.Color.DarkTurquoise
        Me.cmdFont4.Location = New System.Drawing.Point(497, 206)
        Me.cmdFont4.Name = "cmdFont4"
        Me.cmdFont4.Size = New System.Drawing.Size(110, 27)
        Me.cmdFont4.TabIndex = 362
        Me.cmdFont4.TabStop = False
        Me.cmdFont4.Text = "Color"
        Me.cmdFont4.UseVisualStyleBackColor = False
        '
        'cmdDefault4
        '
        Me.cmdDefault4.BackColor = System.Drawing.Color.LightCyan
        Me.cmdDefault4.Location = New System.Drawing.Point(367, 206)
        Me.cmdDefault4.Name = "cmdDefault4"
        Me.cmdDefault4.Size = New System.Drawing.Size(70, 27)
        Me.cmdDefault4.TabIndex = 111
        Me.cmdDefault4.TabStop = False
        Me.cmdDefault4.UseVisualStyleBackColor = False
        '
        'cmdFont1
        '
        Me.cmdFont1.BackColor = System.Drawing.SystemColors.Control
        Me.cmdFont1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFont1.ForeColor = System.Drawing.Color.Red
        Me.cmdFont1.Location = New System.Drawing.Point(497, 110)
        Me.cmdFont1.Name = "cmdFont1"
        Me.cmdFont1.Size = New System.Drawing.Size(110, 27)
        Me.cmdFont1.TabIndex = 361
        Me.cmdFont1.TabStop = False
        Me.cmdFont1.Text = "Color"
        Me.cmdFont1.UseVisualStyleBackColor = False
        '
        'cmdDefault3
        '
        Me.cmdDefault3.BackColor = System.Drawing.Color.AliceBlue
        Me.cmdDefault3.Location = New System.Drawing.Point(367, 174)
        Me.cmdDefault3.Name = "cmdDefault3"
        Me.cmdDefault3.Size = New System.Drawing.Size(70, 27)
        Me.cmdDefault3.TabIndex = 112
        Me.cmdDefault3.TabStop = False
        Me.cmdDefault3.UseVisualStyleBackColor = False
        '
        'cmdDefault5
        '
        Me.cmdDefault5.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmdDefault5.Location = New System.Drawing.Point(367, 238)
        Me.cmdDefault5.Name = "cmdDefault5"
        Me.cmdDefault5.Size = New System.Drawing.Size(70, 27)
        Me.cmdDefault5.TabIndex = 113
        Me.cmdDefault5.TabStop = False
        Me.cmdDefault5.UseVisualStyleBackColor = False
        '
        'Label172
        '
        Me.Label172.AutoSize = True
        Me.Label172.BackColor = System.Drawing.Color.Transparent
        Me.Label172.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label172.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label172.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label172.Location = New System.Drawing.Point(323, 68)
        Me.Label172.Name = "Label172"
        Me.Label172.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label172.Size = New System.Drawing.Size(164, 15)
        Me.Label172.TabIndex = 359
        Me.Label172.Text = "This is the color of  a 'button'."
        Me.Label172.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdDefault1
        '
        Me.cmdDefault1.BackColor = System.Drawing.Color.Transparent
        Me.cmdDefault1.Location = New System.Drawing.Point(367, 110)
        Me.cmdDefault1.Name = "cmdDefault1"
        Me.cmdDefault1.Size = New System.Drawing.Size(70, 27)
        Me.cmdDefault1.TabIndex = 114
        Me.cmdDefault1.TabStop = False
        Me.cmdDefault1.UseVisualStyleBackColor = False
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label114.Location = New System.Drawing.Point(350, 302)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(103, 13)
        Me.Label114.TabIndex = 123
        Me.Label114.Text = "Windows Default"
        '
        'cmdColor7
        '
        Me.cmdColor7.Location = New System.Drawing.Point(237, 320)
        Me.cmdColor7.Name = "cmdColor7"
        Me.cmdColor7.Size = New System.Drawing.Size(70, 27)
        Me.cmdColor7.TabIndex = 117
        Me.cmdColor7.TabStop = False
        Me.cmdColor7.UseVisualStyleBackColor = True
        '
        'Label113
        '
        Me.Label113.AutoSize = True
    End Sub

End Class
