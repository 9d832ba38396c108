Partial Class FrmCreditor
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCreditor))
        Me.chkMarked = New System.Windows.Forms.CheckBox()
        Me.chkActiveCreditor = New System.Windows.Forms.CheckBox()
        Me.Label253 = New System.Windows.Forms.Label()
        Me.txtIDNumber = New System.Windows.Forms.TextBox()
        Me.txtC_PrimaryAddress2 = New System.Windows.Forms.TextBox()
        Me.txtC_PrimaryAddress1 = New System.Windows.Forms.TextBox()
        Me.txtC_PrimaryState = New System.Windows.Forms.TextBox()
        Me.txtC_PrimaryCity = New System.Windows.Forms.TextBox()
        Me.txtC_PrimaryPhone1 = New System.Windows.Forms.TextBox()
        Me.txtC_PrimaryPhone2 = New System.Windows.Forms.TextBox()
        Me.txtC_PrimaryZip = New System.Windows.Forms.TextBox()
        Me.txtC_PrimarySSN = New System.Windows.Forms.TextBox()
        Me.txtC_PrimaryMailname2 = New System.Windows.Forms.TextBox()
        Me.txtC_CreditorsIDName = New System.Windows.Forms.TextBox()
        Me.txtC_PrimaryLastName = New System.Windows.Forms.TextBox()
        Me.txtC_PrimaryFirstName = New System.Windows.Forms.TextBox()
        Me.txtC_PrimaryDOB = New System.Windows.Forms.TextBox()
        Me.txtC_PrimaryMailname = New System.Windows.Forms.TextBox()
        Me.txtC_PrimaryEmail = New System.Windows.Forms.TextBox()
        Me.Label168 = New System.Windows.Forms.Label()
        Me.Label169 = New System.Windows.Forms.Label()
        Me.Label170 = New System.Windows.Forms.Label()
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
        Me.Line47 = New System.Windows.Forms.Label()
        Me.Line48 = New System.Windows.Forms.Label()
        Me.Line49 = New System.Windows.Forms.Label()
        Me.Line50 = New System.Windows.Forms.Label()
        Me.lblDebtorMainHeader = New System.Windows.Forms.Label()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.lstCreditorMainList = New System.Windows.Forms.ListBox()
        Me.lblDebtorFormListHeader = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rdoAnnualUpdates = New System.Windows.Forms.RadioButton()
        Me.Label567 = New System.Windows.Forms.Label()
        Me.rdoBiAnnualUpdates = New System.Windows.Forms.RadioButton()
        Me.rdoQuarterlyUpdates = New System.Windows.Forms.RadioButton()
        Me.rdoMonthlyUpdates = New System.Windows.Forms.RadioButton()
        Me.rdoNoUpdates = New System.Windows.Forms.RadioButton()
        Me.LinkLabel5 = New System.Windows.Forms.LinkLabel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtCreditorOther = New System.Windows.Forms.TextBox()
        Me.Label180 = New System.Windows.Forms.Label()
        Me.txtOriginalIDName = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtDebtType = New System.Windows.Forms.TextBox()
        Me.txtLastContact = New System.Windows.Forms.TextBox()
        Me.txtWebsite = New System.Windows.Forms.TextBox()
        Me.txtWorkAddress = New System.Windows.Forms.TextBox()
        Me.txtSource = New System.Windows.Forms.TextBox()
        Me.txtState = New System.Windows.Forms.TextBox()
        Me.txtNextContact = New System.Windows.Forms.TextBox()
        Me.txtLocation = New System.Windows.Forms.TextBox()
        Me.txtEstValue = New System.Windows.Forms.TextBox()
        Me.txtRecoveryFee = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label171 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtAltEmail = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.chkIsLead = New System.Windows.Forms.CheckBox()
        Me.chkDone2 = New System.Windows.Forms.CheckBox()
        Me.chkDone1 = New System.Windows.Forms.CheckBox()
        Me.txtDesc1 = New System.Windows.Forms.TextBox()
        Me.txtDesc2 = New System.Windows.Forms.TextBox()
        Me.txtDesc4 = New System.Windows.Forms.TextBox()
        Me.txtDesc3 = New System.Windows.Forms.TextBox()
        Me.chkDone3 = New System.Windows.Forms.CheckBox()
        Me.chkDone4 = New System.Windows.Forms.CheckBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtNotes1 = New System.Windows.Forms.RichTextBox()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.chkUpLow = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.lstDB = New System.Windows.Forms.ListBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtNotes = New System.Windows.Forms.RichTextBox()
        Me.cmdSpellCheck = New System.Windows.Forms.Button()
        Me.Panel99 = New System.Windows.Forms.Panel()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtCPassword = New System.Windows.Forms.TextBox()
        Me.txtUserName = New System.Windows.Forms.TextBox()
        Me.txtCompanyUser = New System.Windows.Forms.TextBox()
        Me.Label277 = New System.Windows.Forms.Label()
        Me.Label274 = New System.Windows.Forms.Label()
        Me.Label272 = New System.Windows.Forms.Label()
        Me.Label273 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel99.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkMarked
        '
        Me.chkMarked.AutoSize = True
        Me.chkMarked.BackColor = System.Drawing.Color.Transparent
        Me.chkMarked.Enabled = False
        Me.chkMarked.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMarked.ForeColor = System.Drawing.Color.Red
        Me.chkMarked.Location = New System.Drawing.Point(753, 170)
        Me.chkMarked.Name = "chkMarked"
        Me.chkMarked.Size = New System.Drawing.Size(205, 20)
        Me.chkMarked.TabIndex = 1265
        Me.chkMarked.TabStop = False
        Me.chkMarked.Text = "Marked - For Mail Merged"
        Me.chkMarked.UseVisualStyleBackColor = False
        '
        'chkActiveCreditor
        '
        Me.chkActiveCreditor.BackColor = System.Drawing.Color.Transparent
        Me.chkActiveCreditor.Location = New System.Drawing.Point(883, 230)
        Me.chkActiveCreditor.Name = "chkActiveCreditor"
        Me.chkActiveCreditor.Size = New System.Drawing.Size(63, 19)
        Me.chkActiveCreditor.TabIndex = 1264
        Me.chkActiveCreditor.TabStop = False
        Me.chkActiveCreditor.Text = "Active"
        Me.chkActiveCreditor.UseVisualStyleBackColor = False
        Me.chkActiveCreditor.Visible = False
        '
        'Label253
        '
        Me.Label253.AutoSize = True
        Me.Label253.BackColor = System.Drawing.Color.Transparent
        Me.Label253.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label253.ForeColor = System.Drawing.Color.Red
        Me.Label253.Location = New System.Drawing.Point(28, 150)
        Me.Label253.Name = "Label253"
        Me.Label253.Size = New System.Drawing.Size(66, 13)
        Me.Label253.TabIndex = 1261
        Me.Label253.Text = "(Required)"
        Me.Label253.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtIDNumber
        '
        Me.txtIDNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIDNumber.Location = New System.Drawing.Point(10, 22)
        Me.txtIDNumber.Name = "txtIDNumber"
        Me.txtIDNumber.ReadOnly = True
        Me.txtIDNumber.Size = New System.Drawing.Size(150, 20)
        Me.txtIDNumber.TabIndex = 1260
        Me.txtIDNumber.TabStop = False
        Me.txtIDNumber.Visible = False
        '
        'txtC_PrimaryAddress2
        '
        Me.txtC_PrimaryAddress2.Enabled = False
        Me.txtC_PrimaryAddress2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC_PrimaryAddress2.Location = New System.Drawing.Point(268, 331)
        Me.txtC_PrimaryAddress2.MaxLength = 60
        Me.txtC_PrimaryAddress2.Name = "txtC_PrimaryAddress2"
        Me.txtC_PrimaryAddress2.Size = New System.Drawing.Size(225, 20)
        Me.txtC_PrimaryAddress2.TabIndex = 11
        '
        'txtC_PrimaryAddress1
        '
        Me.txtC_PrimaryAddress1.Enabled = False
        Me.txtC_PrimaryAddress1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC_PrimaryAddress1.Location = New System.Drawing.Point(36, 331)
        Me.txtC_PrimaryAddress1.MaxLength = 60
        Me.txtC_PrimaryAddress1.Name = "txtC_PrimaryAddress1"
        Me.txtC_PrimaryAddress1.Size = New System.Drawing.Size(225, 20)
        Me.txtC_PrimaryAddress1.TabIndex = 10
        '
        'txtC_PrimaryState
        '
        Me.txtC_PrimaryState.Enabled = False
        Me.txtC_PrimaryState.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC_PrimaryState.Location = New System.Drawing.Point(638, 331)
        Me.txtC_PrimaryState.MaxLength = 2
        Me.txtC_PrimaryState.Name = "txtC_PrimaryState"
        Me.txtC_PrimaryState.Size = New System.Drawing.Size(25, 20)
        Me.txtC_PrimaryState.TabIndex = 13
        '
        'txtC_PrimaryCity
        '
        Me.txtC_PrimaryCity.Enabled = False
        Me.txtC_PrimaryCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC_PrimaryCity.Location = New System.Drawing.Point(500, 331)
        Me.txtC_PrimaryCity.MaxLength = 40
        Me.txtC_PrimaryCity.Name = "txtC_PrimaryCity"
        Me.txtC_PrimaryCity.Size = New System.Drawing.Size(121, 20)
        Me.txtC_PrimaryCity.TabIndex = 12
        '
        'txtC_PrimaryPhone1
        '
        Me.txtC_PrimaryPhone1.Enabled = False
        Me.txtC_PrimaryPhone1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC_PrimaryPhone1.Location = New System.Drawing.Point(601, 251)
        Me.txtC_PrimaryPhone1.MaxLength = 17
        Me.txtC_PrimaryPhone1.Name = "txtC_PrimaryPhone1"
        Me.txtC_PrimaryPhone1.Size = New System.Drawing.Size(121, 20)
        Me.txtC_PrimaryPhone1.TabIndex = 5
        '
        'txtC_PrimaryPhone2
        '
        Me.txtC_PrimaryPhone2.Enabled = False
        Me.txtC_PrimaryPhone2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC_PrimaryPhone2.Location = New System.Drawing.Point(500, 291)
        Me.txtC_PrimaryPhone2.MaxLength = 17
        Me.txtC_PrimaryPhone2.Name = "txtC_PrimaryPhone2"
        Me.txtC_PrimaryPhone2.Size = New System.Drawing.Size(121, 20)
        Me.txtC_PrimaryPhone2.TabIndex = 8
        '
        'txtC_PrimaryZip
        '
        Me.txtC_PrimaryZip.Enabled = False
        Me.txtC_PrimaryZip.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC_PrimaryZip.Location = New System.Drawing.Point(682, 331)
        Me.txtC_PrimaryZip.MaxLength = 10
        Me.txtC_PrimaryZip.Name = "txtC_PrimaryZip"
        Me.txtC_PrimaryZip.Size = New System.Drawing.Size(65, 20)
        Me.txtC_PrimaryZip.TabIndex = 14
        '
        'txtC_PrimarySSN
        '
        Me.txtC_PrimarySSN.Enabled = False
        Me.txtC_PrimarySSN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC_PrimarySSN.Location = New System.Drawing.Point(521, 251)
        Me.txtC_PrimarySSN.MaxLength = 11
        Me.txtC_PrimarySSN.Name = "txtC_PrimarySSN"
        Me.txtC_PrimarySSN.Size = New System.Drawing.Size(73, 20)
        Me.txtC_PrimarySSN.TabIndex = 4
        '
        'txtC_PrimaryMailname2
        '
        Me.txtC_PrimaryMailname2.Enabled = False
        Me.txtC_PrimaryMailname2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC_PrimaryMailname2.Location = New System.Drawing.Point(268, 291)
        Me.txtC_PrimaryMailname2.MaxLength = 40
        Me.txtC_PrimaryMailname2.Name = "txtC_PrimaryMailname2"
        Me.txtC_PrimaryMailname2.Size = New System.Drawing.Size(225, 20)
        Me.txtC_PrimaryMailname2.TabIndex = 7
        '
        'txtC_CreditorsIDName
        '
        Me.txtC_CreditorsIDName.Enabled = False
        Me.txtC_CreditorsIDName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC_CreditorsIDName.Location = New System.Drawing.Point(28, 168)
        Me.txtC_CreditorsIDName.MaxLength = 50
        Me.txtC_CreditorsIDName.Name = "txtC_CreditorsIDName"
        Me.txtC_CreditorsIDName.Size = New System.Drawing.Size(337, 20)
        Me.txtC_CreditorsIDName.TabIndex = 0
        '
        'txtC_PrimaryLastName
        '
        Me.txtC_PrimaryLastName.Enabled = False
        Me.txtC_PrimaryLastName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC_PrimaryLastName.Location = New System.Drawing.Point(36, 251)
        Me.txtC_PrimaryLastName.MaxLength = 50
        Me.txtC_PrimaryLastName.Name = "txtC_PrimaryLastName"
        Me.txtC_PrimaryLastName.Size = New System.Drawing.Size(209, 20)
        Me.txtC_PrimaryLastName.TabIndex = 1
        '
        'txtC_PrimaryFirstName
        '
        Me.txtC_PrimaryFirstName.Enabled = False
        Me.txtC_PrimaryFirstName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC_PrimaryFirstName.Location = New System.Drawing.Point(252, 251)
        Me.txtC_PrimaryFirstName.MaxLength = 50
        Me.txtC_PrimaryFirstName.Name = "txtC_PrimaryFirstName"
        Me.txtC_PrimaryFirstName.Size = New System.Drawing.Size(185, 20)
        Me.txtC_PrimaryFirstName.TabIndex = 2
        '
        'txtC_PrimaryDOB
        '
        Me.txtC_PrimaryDOB.Enabled = False
        Me.txtC_PrimaryDOB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC_PrimaryDOB.Location = New System.Drawing.Point(444, 251)
        Me.txtC_PrimaryDOB.MaxLength = 10
        Me.txtC_PrimaryDOB.Name = "txtC_PrimaryDOB"
        Me.txtC_PrimaryDOB.Size = New System.Drawing.Size(70, 20)
        Me.txtC_PrimaryDOB.TabIndex = 3
        Me.txtC_PrimaryDOB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtC_PrimaryMailname
        '
        Me.txtC_PrimaryMailname.Enabled = False
        Me.txtC_PrimaryMailname.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC_PrimaryMailname.Location = New System.Drawing.Point(36, 291)
        Me.txtC_PrimaryMailname.MaxLength = 40
        Me.txtC_PrimaryMailname.Name = "txtC_PrimaryMailname"
        Me.txtC_PrimaryMailname.Size = New System.Drawing.Size(225, 20)
        Me.txtC_PrimaryMailname.TabIndex = 6
        '
        'txtC_PrimaryEmail
        '
        Me.txtC_PrimaryEmail.Enabled = False
        Me.txtC_PrimaryEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC_PrimaryEmail.Location = New System.Drawing.Point(628, 291)
        Me.txtC_PrimaryEmail.MaxLength = 75
        Me.txtC_PrimaryEmail.Name = "txtC_PrimaryEmail"
        Me.txtC_PrimaryEmail.Size = New System.Drawing.Size(330, 20)
        Me.txtC_PrimaryEmail.TabIndex = 9
        '
        'Label168
        '
        Me.Label168.AutoSize = True
        Me.Label168.BackColor = System.Drawing.Color.Transparent
        Me.Label168.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label168.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label168.Location = New System.Drawing.Point(601, 235)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(55, 14)
        Me.Label168.TabIndex = 1249
        Me.Label168.Text = "Phone #1:"
        '
        'Label169
        '
        Me.Label169.AutoSize = True
        Me.Label169.BackColor = System.Drawing.Color.Transparent
        Me.Label169.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label169.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label169.Location = New System.Drawing.Point(36, 275)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(87, 14)
        Me.Label169.TabIndex = 1248
        Me.Label169.Text = "Mailing Name #1:"
        '
        'Label170
        '
        Me.Label170.AutoSize = True
        Me.Label170.BackColor = System.Drawing.Color.Transparent
        Me.Label170.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label170.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label170.Location = New System.Drawing.Point(500, 315)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(28, 14)
        Me.Label170.TabIndex = 1247
        Me.Label170.Text = "City:"
        '
        'Label183
        '
        Me.Label183.BackColor = System.Drawing.Color.Transparent
        Me.Label183.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label183.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label183.Location = New System.Drawing.Point(328, 203)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(297, 19)
        Me.Label183.TabIndex = 1234
        Me.Label183.Text = "Creditor"
        Me.Label183.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label185
        '
        Me.Label185.AutoSize = True
        Me.Label185.BackColor = System.Drawing.Color.Transparent
        Me.Label185.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label185.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label185.Location = New System.Drawing.Point(268, 275)
        Me.Label185.Name = "Label185"
        Me.Label185.Size = New System.Drawing.Size(87, 14)
        Me.Label185.TabIndex = 1232
        Me.Label185.Text = "Mailing Name #2:"
        '
        'Label186
        '
        Me.Label186.AutoSize = True
        Me.Label186.BackColor = System.Drawing.Color.Transparent
        Me.Label186.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label186.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label186.Location = New System.Drawing.Point(500, 275)
        Me.Label186.Name = "Label186"
        Me.Label186.Size = New System.Drawing.Size(55, 14)
        Me.Label186.TabIndex = 1231
        Me.Label186.Text = "Phone #2:"
        '
        'Label187
        '
        Me.Label187.AutoSize = True
        Me.Label187.BackColor = System.Drawing.Color.Transparent
        Me.Label187.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label187.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label187.Location = New System.Drawing.Point(444, 235)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(32, 14)
        Me.Label187.TabIndex = 1230
        Me.Label187.Text = "DOB:"
        '
        'Label188
        '
        Me.Label188.AutoSize = True
        Me.Label188.BackColor = System.Drawing.Color.Transparent
        Me.Label188.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label188.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label188.Location = New System.Drawing.Point(521, 235)
        Me.Label188.Name = "Label188"
        Me.Label188.Size = New System.Drawing.Size(31, 14)
        Me.Label188.TabIndex = 1229
        Me.Label188.Text = "SSN:"
        '
        'Label189
        '
        Me.Label189.AutoSize = True
        Me.Label189.BackColor = System.Drawing.Color.Transparent
        Me.Label189.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label189.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label189.Location = New System.Drawing.Point(628, 275)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(34, 14)
        Me.Label189.TabIndex = 1228
        Me.Label189.Text = "Email:"
        '
        'Label190
        '
        Me.Label190.AutoSize = True
        Me.Label190.BackColor = System.Drawing.Color.Transparent
        Me.Label190.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label190.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label190.Location = New System.Drawing.Point(682, 315)
        Me.Label190.Name = "Label190"
        Me.Label190.Size = New System.Drawing.Size(25, 14)
        Me.Label190.TabIndex = 1227
        Me.Label190.Text = "Zip:"
        '
        'Label191
        '
        Me.Label191.AutoSize = True
        Me.Label191.BackColor = System.Drawing.Color.Transparent
        Me.Label191.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label191.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label191.Location = New System.Drawing.Point(638, 315)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(35, 14)
        Me.Label191.TabIndex = 1226
        Me.Label191.Text = "State:"
        '
        'Label193
        '
        Me.Label193.AutoSize = True
        Me.Label193.BackColor = System.Drawing.Color.Transparent
        Me.Label193.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label193.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label193.Location = New System.Drawing.Point(36, 235)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(145, 14)
        Me.Label193.TabIndex = 1224
        Me.Label193.Text = "Last Name / Company Name:"
        '
        'Label194
        '
        Me.Label194.AutoSize = True
        Me.Label194.BackColor = System.Drawing.Color.Transparent
        Me.Label194.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label194.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label194.Location = New System.Drawing.Point(252, 235)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(100, 14)
        Me.Label194.TabIndex = 1223
        Me.Label194.Text = "First / Middle Name:"
        '
        'Label195
        '
        Me.Label195.AutoSize = True
        Me.Label195.BackColor = System.Drawing.Color.Transparent
        Me.Label195.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label195.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label195.Location = New System.Drawing.Point(36, 315)
        Me.Label195.Name = "Label195"
        Me.Label195.Size = New System.Drawing.Size(67, 14)
        Me.Label195.TabIndex = 1222
        Me.Label195.Text = "Address #1:"
        '
        'Label198
        '
        Me.Label198.AutoSize = True
        Me.Label198.BackColor = System.Drawing.Color.Transparent
        Me.Label198.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label198.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label198.Location = New System.Drawing.Point(101, 151)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(162, 14)
        Me.Label198.TabIndex = 1219
        Me.Label198.Text = "Name creditor will be known by:"
        '
        'Line47
        '
        Me.Line47.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line47.Enabled = False
        Me.Line47.Location = New System.Drawing.Point(28, 396)
        Me.Line47.Name = "Line47"
        Me.Line47.Size = New System.Drawing.Size(939, 3)
        Me.Line47.TabIndex = 1212
        '
        'Line48
        '
        Me.Line48.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line48.Location = New System.Drawing.Point(964, 195)
        Me.Line48.Name = "Line48"
        Me.Line48.Size = New System.Drawing.Size(3, 204)
        Me.Line48.TabIndex = 1213
        '
        'Line49
        '
        Me.Line49.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line49.Enabled = False
        Me.Line49.Location = New System.Drawing.Point(28, 195)
        Me.Line49.Name = "Line49"
        Me.Line49.Size = New System.Drawing.Size(3, 204)
        Me.Line49.TabIndex = 1214
        '
        'Line50
        '
        Me.Line50.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line50.Enabled = False
        Me.Line50.Location = New System.Drawing.Point(28, 195)
        Me.Line50.Name = "Line50"
        Me.Line50.Size = New System.Drawing.Size(939, 3)
        Me.Line50.TabIndex = 1215
        '
        'lblDebtorMainHeader
        '
        Me.lblDebtorMainHeader.BackColor = System.Drawing.Color.Transparent
        Me.lblDebtorMainHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDebtorMainHeader.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDebtorMainHeader.ForeColor = System.Drawing.Color.Red
        Me.lblDebtorMainHeader.Location = New System.Drawing.Point(312, 12)
        Me.lblDebtorMainHeader.Name = "lblDebtorMainHeader"
        Me.lblDebtorMainHeader.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDebtorMainHeader.Size = New System.Drawing.Size(385, 49)
        Me.lblDebtorMainHeader.TabIndex = 1267
        Me.lblDebtorMainHeader.Text = "Creditor Screen"
        Me.lblDebtorMainHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdCancel
        '
        Me.cmdCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.Location = New System.Drawing.Point(855, 10)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(140, 45)
        Me.cmdCancel.TabIndex = 1269
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdSave
        '
        Me.cmdSave.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSave.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSave.Enabled = False
        Me.cmdSave.Font = New System.Drawing.Font("Arial", 23.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSave.Location = New System.Drawing.Point(705, 10)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSave.Size = New System.Drawing.Size(140, 45)
        Me.cmdSave.TabIndex = 1268
        Me.cmdSave.Text = "Save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'lstCreditorMainList
        '
        Me.lstCreditorMainList.BackColor = System.Drawing.SystemColors.Window
        Me.lstCreditorMainList.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstCreditorMainList.Enabled = False
        Me.lstCreditorMainList.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstCreditorMainList.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstCreditorMainList.ItemHeight = 16
        Me.lstCreditorMainList.Location = New System.Drawing.Point(33, 448)
        Me.lstCreditorMainList.Name = "lstCreditorMainList"
        Me.lstCreditorMainList.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstCreditorMainList.Size = New System.Drawing.Size(388, 180)
        Me.lstCreditorMainList.TabIndex = 1270
        Me.lstCreditorMainList.TabStop = False
        '
        'lblDebtorFormListHeader
        '
        Me.lblDebtorFormListHeader.BackColor = System.Drawing.Color.Transparent
        Me.lblDebtorFormListHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDebtorFormListHeader.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDebtorFormListHeader.ForeColor = System.Drawing.Color.Red
        Me.lblDebtorFormListHeader.Location = New System.Drawing.Point(33, 411)
        Me.lblDebtorFormListHeader.Name = "lblDebtorFormListHeader"
        Me.lblDebtorFormListHeader.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDebtorFormListHeader.Size = New System.Drawing.Size(393, 33)
        Me.lblDebtorFormListHeader.TabIndex = 1271
        Me.lblDebtorFormListHeader.Text = "All Accounts for this Creditor"
        Me.lblDebtorFormListHeader.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label1.Location = New System.Drawing.Point(28, 408)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(398, 3)
        Me.Label1.TabIndex = 1272
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label2.Location = New System.Drawing.Point(423, 408)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(3, 258)
        Me.Label2.TabIndex = 1273
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label3.Location = New System.Drawing.Point(28, 408)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(3, 258)
        Me.Label3.TabIndex = 1274
        '
        'GroupBox1
        '
        Me.GroupBox1.BackgroundImage = My.Resources.Resources.lgrey016
        Me.GroupBox1.Controls.Add(Me.rdoAnnualUpdates)
        Me.GroupBox1.Controls.Add(Me.Label567)
        Me.GroupBox1.Controls.Add(Me.rdoBiAnnualUpdates)
        Me.GroupBox1.Controls.Add(Me.rdoQuarterlyUpdates)
        Me.GroupBox1.Controls.Add(Me.rdoMonthlyUpdates)
        Me.GroupBox1.Controls.Add(Me.rdoNoUpdates)
        Me.GroupBox1.Enabled = False
        Me.GroupBox1.Location = New System.Drawing.Point(28, 63)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(659, 67)
        Me.GroupBox1.TabIndex = 1275
        Me.GroupBox1.TabStop = False
        '
        'rdoAnnualUpdates
        '
        Me.rdoAnnualUpdates.AutoSize = True
        Me.rdoAnnualUpdates.BackColor = System.Drawing.Color.Transparent
        Me.rdoAnnualUpdates.Location = New System.Drawing.Point(526, 41)
        Me.rdoAnnualUpdates.Name = "rdoAnnualUpdates"
        Me.rdoAnnualUpdates.Size = New System.Drawing.Size(104, 17)
        Me.rdoAnnualUpdates.TabIndex = 1167
        Me.rdoAnnualUpdates.Text = "Annual (January)"
        Me.rdoAnnualUpdates.UseVisualStyleBackColor = False
        '
        'Label567
        '
        Me.Label567.BackColor = System.Drawing.Color.Transparent
        Me.Label567.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label567.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label567.Location = New System.Drawing.Point(6, 15)
        Me.Label567.Name = "Label567"
        Me.Label567.Size = New System.Drawing.Size(570, 23)
        Me.Label567.TabIndex = 1166
        Me.Label567.Text = "Updates to Creditor"
        Me.Label567.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rdoBiAnnualUpdates
        '
        Me.rdoBiAnnualUpdates.AutoSize = True
        Me.rdoBiAnnualUpdates.BackColor = System.Drawing.Color.Transparent
        Me.rdoBiAnnualUpdates.Location = New System.Drawing.Point(363, 41)
        Me.rdoBiAnnualUpdates.Name = "rdoBiAnnualUpdates"
        Me.rdoBiAnnualUpdates.Size = New System.Drawing.Size(137, 17)
        Me.rdoBiAnnualUpdates.TabIndex = 1166
        Me.rdoBiAnnualUpdates.Text = "BiAnnual (January, July)"
        Me.rdoBiAnnualUpdates.UseVisualStyleBackColor = False
        '
        'rdoQuarterlyUpdates
        '
        Me.rdoQuarterlyUpdates.AutoSize = True
        Me.rdoQuarterlyUpdates.BackColor = System.Drawing.Color.Transparent
        Me.rdoQuarterlyUpdates.Location = New System.Drawing.Point(171, 41)
        Me.rdoQuarterlyUpdates.Name = "rdoQuarterlyUpdates"
        Me.rdoQuarterlyUpdates.Size = New System.Drawing.Size(166, 17)
        Me.rdoQuarterlyUpdates.TabIndex = 1165
        Me.rdoQuarterlyUpdates.Text = "Quarterly (Jan, April, July, Oct)"
        Me.rdoQuarterlyUpdates.UseVisualStyleBackColor = False
        '
        'rdoMonthlyUpdates
        '
        Me.rdoMonthlyUpdates.AutoSize = True
        Me.rdoMonthlyUpdates.BackColor = System.Drawing.Color.Transparent
        Me.rdoMonthlyUpdates.Checked = True
        Me.rdoMonthlyUpdates.Location = New System.Drawing.Point(83, 41)
        Me.rdoMonthlyUpdates.Name = "rdoMonthlyUpdates"
        Me.rdoMonthlyUpdates.Size = New System.Drawing.Size(62, 17)
        Me.rdoMonthlyUpdates.TabIndex = 1164
        Me.rdoMonthlyUpdates.TabStop = True
        Me.rdoMonthlyUpdates.Text = "Monthly"
        Me.rdoMonthlyUpdates.UseVisualStyleBackColor = False
        '
        'rdoNoUpdates
        '
        Me.rdoNoUpdates.AutoSize = True
        Me.rdoNoUpdates.BackColor = System.Drawing.Color.Transparent
        Me.rdoNoUpdates.Location = New System.Drawing.Point(6, 41)
        Me.rdoNoUpdates.Name = "rdoNoUpdates"
        Me.rdoNoUpdates.Size = New System.Drawing.Size(54, 17)
        Me.rdoNoUpdates.TabIndex = 1163
        Me.rdoNoUpdates.Text = "Never"
        Me.rdoNoUpdates.UseVisualStyleBackColor = False
        '
        'LinkLabel5
        '
        Me.LinkLabel5.AutoSize = True
        Me.LinkLabel5.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel5.Enabled = False
        Me.LinkLabel5.Location = New System.Drawing.Point(665, 273)
        Me.LinkLabel5.Name = "LinkLabel5"
        Me.LinkLabel5.Size = New System.Drawing.Size(73, 13)
        Me.LinkLabel5.TabIndex = 1276
        Me.LinkLabel5.TabStop = True
        Me.LinkLabel5.Text = "Click for Email"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label4.Location = New System.Drawing.Point(28, 663)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(398, 3)
        Me.Label4.TabIndex = 1277
        '
        'txtCreditorOther
        '
        Me.txtCreditorOther.Enabled = False
        Me.txtCreditorOther.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorOther.Location = New System.Drawing.Point(36, 371)
        Me.txtCreditorOther.MaxLength = 80
        Me.txtCreditorOther.Name = "txtCreditorOther"
        Me.txtCreditorOther.Size = New System.Drawing.Size(412, 20)
        Me.txtCreditorOther.TabIndex = 15
        '
        'Label180
        '
        Me.Label180.AutoSize = True
        Me.Label180.BackColor = System.Drawing.Color.Transparent
        Me.Label180.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label180.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label180.Location = New System.Drawing.Point(36, 355)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(37, 14)
        Me.Label180.TabIndex = 1279
        Me.Label180.Text = "Other:"
        '
        'txtOriginalIDName
        '
        Me.txtOriginalIDName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOriginalIDName.Location = New System.Drawing.Point(15, 63)
        Me.txtOriginalIDName.MaxLength = 80
        Me.txtOriginalIDName.Name = "txtOriginalIDName"
        Me.txtOriginalIDName.Size = New System.Drawing.Size(213, 20)
        Me.txtOriginalIDName.TabIndex = 1280
        Me.txtOriginalIDName.TabStop = False
        Me.txtOriginalIDName.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(12, 47)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(275, 14)
        Me.Label5.TabIndex = 1281
        Me.Label5.Text = "Original Creditor Name - used for changes to letter table"
        Me.Label5.Visible = False
        '
        'txtDebtType
        '
        Me.txtDebtType.Enabled = False
        Me.txtDebtType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDebtType.Location = New System.Drawing.Point(515, 483)
        Me.txtDebtType.MaxLength = 25
        Me.txtDebtType.Name = "txtDebtType"
        Me.txtDebtType.Size = New System.Drawing.Size(199, 20)
        Me.txtDebtType.TabIndex = 22
        '
        'txtLastContact
        '
        Me.txtLastContact.Enabled = False
        Me.txtLastContact.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLastContact.Location = New System.Drawing.Point(744, 508)
        Me.txtLastContact.MaxLength = 10
        Me.txtLastContact.Name = "txtLastContact"
        Me.txtLastContact.Size = New System.Drawing.Size(70, 20)
        Me.txtLastContact.TabIndex = 25
        '
        'txtWebsite
        '
        Me.txtWebsite.AcceptsReturn = True
        Me.txtWebsite.Enabled = False
        Me.txtWebsite.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWebsite.Location = New System.Drawing.Point(515, 433)
        Me.txtWebsite.MaxLength = 75
        Me.txtWebsite.Name = "txtWebsite"
        Me.txtWebsite.Size = New System.Drawing.Size(300, 20)
        Me.txtWebsite.TabIndex = 18
        '
        'txtWorkAddress
        '
        Me.txtWorkAddress.Enabled = False
        Me.txtWorkAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWorkAddress.Location = New System.Drawing.Point(515, 458)
        Me.txtWorkAddress.MaxLength = 60
        Me.txtWorkAddress.Name = "txtWorkAddress"
        Me.txtWorkAddress.Size = New System.Drawing.Size(238, 20)
        Me.txtWorkAddress.TabIndex = 20
        '
        'txtSource
        '
        Me.txtSource.Enabled = False
        Me.txtSource.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSource.Location = New System.Drawing.Point(820, 483)
        Me.txtSource.MaxLength = 40
        Me.txtSource.Name = "txtSource"
        Me.txtSource.Size = New System.Drawing.Size(169, 20)
        Me.txtSource.TabIndex = 23
        '
        'txtState
        '
        Me.txtState.Enabled = False
        Me.txtState.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtState.Location = New System.Drawing.Point(515, 508)
        Me.txtState.MaxLength = 21
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(105, 20)
        Me.txtState.TabIndex = 24
        '
        'txtNextContact
        '
        Me.txtNextContact.Enabled = False
        Me.txtNextContact.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNextContact.Location = New System.Drawing.Point(919, 508)
        Me.txtNextContact.MaxLength = 10
        Me.txtNextContact.Name = "txtNextContact"
        Me.txtNextContact.Size = New System.Drawing.Size(70, 20)
        Me.txtNextContact.TabIndex = 26
        '
        'txtLocation
        '
        Me.txtLocation.Enabled = False
        Me.txtLocation.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLocation.Location = New System.Drawing.Point(820, 458)
        Me.txtLocation.MaxLength = 30
        Me.txtLocation.Name = "txtLocation"
        Me.txtLocation.Size = New System.Drawing.Size(169, 20)
        Me.txtLocation.TabIndex = 21
        '
        'txtEstValue
        '
        Me.txtEstValue.Enabled = False
        Me.txtEstValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEstValue.Location = New System.Drawing.Point(894, 408)
        Me.txtEstValue.MaxLength = 13
        Me.txtEstValue.Name = "txtEstValue"
        Me.txtEstValue.Size = New System.Drawing.Size(95, 20)
        Me.txtEstValue.TabIndex = 17
        Me.txtEstValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRecoveryFee
        '
        Me.txtRecoveryFee.Enabled = False
        Me.txtRecoveryFee.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFee.Location = New System.Drawing.Point(938, 433)
        Me.txtRecoveryFee.MaxLength = 5
        Me.txtRecoveryFee.Name = "txtRecoveryFee"
        Me.txtRecoveryFee.Size = New System.Drawing.Size(51, 20)
        Me.txtRecoveryFee.TabIndex = 19
        Me.txtRecoveryFee.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(430, 461)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(85, 14)
        Me.Label7.TabIndex = 1303
        Me.Label7.Text = "Work Address:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(430, 436)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(85, 14)
        Me.Label9.TabIndex = 1301
        Me.Label9.Text = "Web Site:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(430, 486)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(85, 14)
        Me.Label10.TabIndex = 1300
        Me.Label10.Text = "Type of Debt:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(815, 511)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(104, 14)
        Me.Label11.TabIndex = 1299
        Me.Label11.Text = "Next Contact Date:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(720, 486)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(100, 14)
        Me.Label12.TabIndex = 1298
        Me.Label12.Text = "Source of Lead:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(823, 436)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(115, 14)
        Me.Label13.TabIndex = 1297
        Me.Label13.Text = "RecoveryFee:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(430, 511)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(85, 14)
        Me.Label14.TabIndex = 1296
        Me.Label14.Text = "State:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(755, 461)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(65, 14)
        Me.Label15.TabIndex = 1295
        Me.Label15.Text = "Location:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(820, 411)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(74, 14)
        Me.Label16.TabIndex = 1294
        Me.Label16.Text = "Est Value:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(623, 511)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(121, 14)
        Me.Label17.TabIndex = 1293
        Me.Label17.Text = "Date of Last Contact:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label171
        '
        Me.Label171.AutoSize = True
        Me.Label171.BackColor = System.Drawing.Color.Transparent
        Me.Label171.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label171.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label171.Location = New System.Drawing.Point(268, 315)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(67, 14)
        Me.Label171.TabIndex = 1246
        Me.Label171.Text = "Address #2:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(436, 536)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(104, 14)
        Me.Label6.TabIndex = 1305
        Me.Label6.Text = "Done  /  Description:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAltEmail
        '
        Me.txtAltEmail.AcceptsReturn = True
        Me.txtAltEmail.Enabled = False
        Me.txtAltEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAltEmail.Location = New System.Drawing.Point(515, 408)
        Me.txtAltEmail.MaxLength = 75
        Me.txtAltEmail.Name = "txtAltEmail"
        Me.txtAltEmail.Size = New System.Drawing.Size(300, 20)
        Me.txtAltEmail.TabIndex = 16
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(430, 411)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(85, 14)
        Me.Label8.TabIndex = 1307
        Me.Label8.Text = "Alternate Email:"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkIsLead
        '
        Me.chkIsLead.BackColor = System.Drawing.Color.Transparent
        Me.chkIsLead.Location = New System.Drawing.Point(883, 205)
        Me.chkIsLead.Name = "chkIsLead"
        Me.chkIsLead.Size = New System.Drawing.Size(63, 19)
        Me.chkIsLead.TabIndex = 1308
        Me.chkIsLead.TabStop = False
        Me.chkIsLead.Text = "Is Lead"
        Me.chkIsLead.UseVisualStyleBackColor = False
        Me.chkIsLead.Visible = False
        '
        'chkDone2
        '
        Me.chkDone2.AutoSize = True
        Me.chkDone2.Enabled = False
        Me.chkDone2.Location = New System.Drawing.Point(438, 580)
        Me.chkDone2.Name = "chkDone2"
        Me.chkDone2.Size = New System.Drawing.Size(15, 14)
        Me.chkDone2.TabIndex = 1309
        Me.chkDone2.TabStop = False
        Me.chkDone2.UseVisualStyleBackColor = True
        '
        'chkDone1
        '
        Me.chkDone1.AutoSize = True
        Me.chkDone1.Enabled = False
        Me.chkDone1.Location = New System.Drawing.Point(438, 555)
        Me.chkDone1.Name = "chkDone1"
        Me.chkDone1.Size = New System.Drawing.Size(15, 14)
        Me.chkDone1.TabIndex = 1310
        Me.chkDone1.TabStop = False
        Me.chkDone1.UseVisualStyleBackColor = True
        '
        'txtDesc1
        '
        Me.txtDesc1.Enabled = False
        Me.txtDesc1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDesc1.Location = New System.Drawing.Point(464, 552)
        Me.txtDesc1.MaxLength = 50
        Me.txtDesc1.Name = "txtDesc1"
        Me.txtDesc1.Size = New System.Drawing.Size(234, 20)
        Me.txtDesc1.TabIndex = 27
        '
        'txtDesc2
        '
        Me.txtDesc2.Enabled = False
        Me.txtDesc2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDesc2.Location = New System.Drawing.Point(464, 577)
        Me.txtDesc2.MaxLength = 50
        Me.txtDesc2.Name = "txtDesc2"
        Me.txtDesc2.Size = New System.Drawing.Size(234, 20)
        Me.txtDesc2.TabIndex = 28
        '
        'txtDesc4
        '
        Me.txtDesc4.Enabled = False
        Me.txtDesc4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDesc4.Location = New System.Drawing.Point(755, 577)
        Me.txtDesc4.MaxLength = 50
        Me.txtDesc4.Name = "txtDesc4"
        Me.txtDesc4.Size = New System.Drawing.Size(234, 20)
        Me.txtDesc4.TabIndex = 30
        '
        'txtDesc3
        '
        Me.txtDesc3.Enabled = False
        Me.txtDesc3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDesc3.Location = New System.Drawing.Point(755, 552)
        Me.txtDesc3.MaxLength = 50
        Me.txtDesc3.Name = "txtDesc3"
        Me.txtDesc3.Size = New System.Drawing.Size(234, 20)
        Me.txtDesc3.TabIndex = 29
        '
        'chkDone3
        '
        Me.chkDone3.AutoSize = True
        Me.chkDone3.Enabled = False
        Me.chkDone3.Location = New System.Drawing.Point(729, 555)
        Me.chkDone3.Name = "chkDone3"
        Me.chkDone3.Size = New System.Drawing.Size(15, 14)
        Me.chkDone3.TabIndex = 1319
        Me.chkDone3.TabStop = False
        Me.chkDone3.UseVisualStyleBackColor = True
        '
        'chkDone4
        '
        Me.chkDone4.AutoSize = True
        Me.chkDone4.Enabled = False
        Me.chkDone4.Location = New System.Drawing.Point(729, 580)
        Me.chkDone4.Name = "chkDone4"
        Me.chkDone4.Size = New System.Drawing.Size(15, 14)
        Me.chkDone4.TabIndex = 1318
        Me.chkDone4.TabStop = False
        Me.chkDone4.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(727, 536)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(104, 14)
        Me.Label18.TabIndex = 1317
        Me.Label18.Text = "Done  /  Description:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label19.Location = New System.Drawing.Point(711, 536)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(1, 66)
        Me.Label19.TabIndex = 1322
        '
        'txtNotes1
        '
        Me.txtNotes1.BackColor = System.Drawing.SystemColors.Window
        Me.txtNotes1.Enabled = False
        Me.txtNotes1.Location = New System.Drawing.Point(28, 447)
        Me.txtNotes1.Name = "txtNotes1"
        Me.txtNotes1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.txtNotes1.Size = New System.Drawing.Size(400, 245)
        Me.txtNotes1.TabIndex = 32
        Me.txtNotes1.Text = ""
        Me.txtNotes1.Visible = False
        '
        'cmdDelete
        '
        Me.cmdDelete.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDelete.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDelete.Enabled = False
        Me.cmdDelete.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelete.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDelete.Location = New System.Drawing.Point(519, 137)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDelete.Size = New System.Drawing.Size(168, 28)
        Me.cmdDelete.TabIndex = 1504
        Me.cmdDelete.TabStop = False
        Me.cmdDelete.Text = "Delete this Lead"
        Me.cmdDelete.UseVisualStyleBackColor = True
        Me.cmdDelete.Visible = False
        '
        'chkUpLow
        '
        Me.chkUpLow.AutoSize = True
        Me.chkUpLow.BackColor = System.Drawing.Color.Transparent
        Me.chkUpLow.Checked = True
        Me.chkUpLow.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUpLow.Enabled = False
        Me.chkUpLow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUpLow.Location = New System.Drawing.Point(36, 207)
        Me.chkUpLow.Name = "chkUpLow"
        Me.chkUpLow.Size = New System.Drawing.Size(155, 17)
        Me.chkUpLow.TabIndex = 1585
        Me.chkUpLow.TabStop = False
        Me.chkUpLow.Text = "Set text Upper/Lower Case"
        Me.chkUpLow.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Cyan
        Me.Panel1.Controls.Add(Me.LinkLabel1)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.lstDB)
        Me.Panel1.Location = New System.Drawing.Point(304, 267)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(400, 159)
        Me.Panel1.TabIndex = 1586
        Me.Panel1.Visible = False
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
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(8, 37)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(384, 31)
        Me.Label20.TabIndex = 182
        Me.Label20.Text = "Which database do you want to add lead to?"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label21.Location = New System.Drawing.Point(10, 6)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(56, 14)
        Me.Label21.TabIndex = 1587
        Me.Label21.Text = "ID Number"
        Me.Label21.Visible = False
        '
        'txtNotes
        '
        Me.txtNotes.AcceptsTab = True
        Me.txtNotes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNotes.Location = New System.Drawing.Point(438, 605)
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.txtNotes.Size = New System.Drawing.Size(551, 87)
        Me.txtNotes.TabIndex = 1588
        Me.txtNotes.TabStop = False
        Me.txtNotes.Text = ""
        '
        'cmdSpellCheck
        '
        Me.cmdSpellCheck.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSpellCheck.Location = New System.Drawing.Point(776, 368)
        Me.cmdSpellCheck.Name = "cmdSpellCheck"
        Me.cmdSpellCheck.Size = New System.Drawing.Size(170, 23)
        Me.cmdSpellCheck.TabIndex = 1589
        Me.cmdSpellCheck.Text = "Spell Check Creditor Notes"
        Me.cmdSpellCheck.UseVisualStyleBackColor = True
        '
        'Panel99
        '
        Me.Panel99.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel99.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel99.Controls.Add(Me.Label22)
        Me.Panel99.Location = New System.Drawing.Point(548, 436)
        Me.Panel99.Name = "Panel99"
        Me.Panel99.Size = New System.Drawing.Size(398, 156)
        Me.Panel99.TabIndex = 1590
        Me.Panel99.Visible = False
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(5, 10)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(382, 136)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = resources.GetString("Label22.Text")
        '
        'txtCPassword
        '
        Me.txtCPassword.Enabled = False
        Me.txtCPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCPassword.Location = New System.Drawing.Point(868, 146)
        Me.txtCPassword.MaxLength = 25
        Me.txtCPassword.Name = "txtCPassword"
        Me.txtCPassword.Size = New System.Drawing.Size(121, 20)
        Me.txtCPassword.TabIndex = 1591
        '
        'txtUserName
        '
        Me.txtUserName.Enabled = False
        Me.txtUserName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserName.Location = New System.Drawing.Point(868, 124)
        Me.txtUserName.MaxLength = 25
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Size = New System.Drawing.Size(121, 20)
        Me.txtUserName.TabIndex = 1592
        '
        'txtCompanyUser
        '
        Me.txtCompanyUser.Enabled = False
        Me.txtCompanyUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompanyUser.Location = New System.Drawing.Point(868, 102)
        Me.txtCompanyUser.MaxLength = 25
        Me.txtCompanyUser.Name = "txtCompanyUser"
        Me.txtCompanyUser.ReadOnly = True
        Me.txtCompanyUser.Size = New System.Drawing.Size(121, 20)
        Me.txtCompanyUser.TabIndex = 1593
        '
        'Label277
        '
        Me.Label277.AutoSize = True
        Me.Label277.BackColor = System.Drawing.Color.Transparent
        Me.Label277.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label277.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label277.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label277.Location = New System.Drawing.Point(534, 98)
        Me.Label277.Name = "Label277"
        Me.Label277.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label277.Size = New System.Drawing.Size(112, 30)
        Me.Label277.TabIndex = 1597
        Me.Label277.Text = "A - Z : 0 - 9 Only" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Not Case Sensitive"
        '
        'Label274
        '
        Me.Label274.BackColor = System.Drawing.Color.Transparent
        Me.Label274.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label274.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label274.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label274.Location = New System.Drawing.Point(687, 147)
        Me.Label274.Name = "Label274"
        Me.Label274.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label274.Size = New System.Drawing.Size(175, 17)
        Me.Label274.TabIndex = 1594
        Me.Label274.Text = "Client Password:"
        Me.Label274.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label272
        '
        Me.Label272.BackColor = System.Drawing.Color.Transparent
        Me.Label272.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label272.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label272.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label272.Location = New System.Drawing.Point(693, 103)
        Me.Label272.Name = "Label272"
        Me.Label272.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label272.Size = New System.Drawing.Size(169, 17)
        Me.Label272.TabIndex = 1596
        Me.Label272.Text = "Your Company User Name:"
        Me.Label272.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label273
        '
        Me.Label273.BackColor = System.Drawing.Color.Transparent
        Me.Label273.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label273.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label273.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label273.Location = New System.Drawing.Point(682, 125)
        Me.Label273.Name = "Label273"
        Me.Label273.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label273.Size = New System.Drawing.Size(178, 17)
        Me.Label273.TabIndex = 1595
        Me.Label273.Text = "Client User Name:"
        Me.Label273.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label23.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Red
        Me.Label23.Location = New System.Drawing.Point(773, 78)
        Me.Label23.Name = "Label23"
        Me.Label23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label23.Size = New System.Drawing.Size(216, 17)
        Me.Label23.TabIndex = 1598
        Me.Label23.Text = "ClientWatch Information"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FrmCreditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackgroundImage = My.Resources.Resources.lgrey016
        Me.ClientSize = New System.Drawing.Size(1008, 704)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel99)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label277)
        Me.Controls.Add(Me.Label274)
        Me.Controls.Add(Me.Label272)
        Me.Controls.Add(Me.Label273)
        Me.Controls.Add(Me.txtCompanyUser)
        Me.Controls.Add(Me.txtUserName)
        Me.Controls.Add(Me.txtCPassword)
        Me.Controls.Add(Me.cmdSpellCheck)
        Me.Controls.Add(Me.txtNotes)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.chkUpLow)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.txtDesc4)
        Me.Controls.Add(Me.txtDesc3)
        Me.Controls.Add(Me.chkDone3)
        Me.Controls.Add(Me.chkDone4)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.txtDesc2)
        Me.Controls.Add(Me.txtDesc1)
        Me.Controls.Add(Me.chkDone1)
        Me.Controls.Add(Me.chkDone2)
        Me.Controls.Add(Me.chkIsLead)
        Me.Controls.Add(Me.txtAltEmail)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtDebtType)
        Me.Controls.Add(Me.txtLastContact)
        Me.Controls.Add(Me.txtWebsite)
        Me.Controls.Add(Me.txtWorkAddress)
        Me.Controls.Add(Me.txtSource)
        Me.Controls.Add(Me.txtState)
        Me.Controls.Add(Me.txtNextContact)
        Me.Controls.Add(Me.txtLocation)
        Me.Controls.Add(Me.txtEstValue)
        Me.Controls.Add(Me.txtRecoveryFee)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.txtOriginalIDName)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtCreditorOther)
        Me.Controls.Add(Me.Label180)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.LinkLabel5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblDebtorFormListHeader)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.chkMarked)
        Me.Controls.Add(Me.chkActiveCreditor)
        Me.Controls.Add(Me.Label253)
        Me.Controls.Add(Me.txtIDNumber)
        Me.Controls.Add(Me.txtC_PrimaryAddress2)
        Me.Controls.Add(Me.txtC_PrimaryAddress1)
        Me.Controls.Add(Me.txtC_PrimaryState)
        Me.Controls.Add(Me.txtC_PrimaryCity)
        Me.Controls.Add(Me.txtC_PrimaryPhone1)
        Me.Controls.Add(Me.txtC_PrimaryPhone2)
        Me.Controls.Add(Me.txtC_PrimaryZip)
        Me.Controls.Add(Me.txtC_PrimarySSN)
        Me.Controls.Add(Me.txtC_PrimaryMailname2)
        Me.Controls.Add(Me.txtC_CreditorsIDName)
        Me.Controls.Add(Me.txtC_PrimaryLastName)
        Me.Controls.Add(Me.txtC_PrimaryFirstName)
        Me.Controls.Add(Me.txtC_PrimaryDOB)
        Me.Controls.Add(Me.txtC_PrimaryMailname)
        Me.Controls.Add(Me.txtC_PrimaryEmail)
        Me.Controls.Add(Me.Label168)
        Me.Controls.Add(Me.Label169)
        Me.Controls.Add(Me.Label170)
        Me.Controls.Add(Me.Label171)
        Me.Controls.Add(Me.Label183)
        Me.Controls.Add(Me.Label185)
        Me.Controls.Add(Me.Label186)
        Me.Controls.Add(Me.Label187)
        Me.Controls.Add(Me.Label188)
        Me.Controls.Add(Me.Label189)
        Me.Controls.Add(Me.Label190)
        Me.Controls.Add(Me.Label191)
        Me.Controls.Add(Me.Label193)
        Me.Controls.Add(Me.Label194)
        Me.Controls.Add(Me.Label195)
        Me.Controls.Add(Me.Label198)
        Me.Controls.Add(Me.Line47)
        Me.Controls.Add(Me.Line48)
        Me.Controls.Add(Me.Line49)
        Me.Controls.Add(Me.Line50)
        Me.Controls.Add(Me.lblDebtorMainHeader)
        Me.Controls.Add(Me.txtNotes1)
        Me.Controls.Add(Me.lstCreditorMainList)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmCreditor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DraraFen - Creditor Screen"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel99.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
