Partial Class FrmMaintenance
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMaintenance))
        Me.lblSearch02 = New System.Windows.Forms.Label()
        Me.lblSearch03 = New System.Windows.Forms.Label()
        Me.lblSearch04 = New System.Windows.Forms.Label()
        Me.lblSearch05 = New System.Windows.Forms.Label()
        Me.lblSearch06 = New System.Windows.Forms.Label()
        Me.lblSearch07 = New System.Windows.Forms.Label()
        Me.lblSearch08 = New System.Windows.Forms.Label()
        Me.lblSearch10 = New System.Windows.Forms.Label()
        Me.lblSearch12 = New System.Windows.Forms.Label()
        Me.lblSearch09 = New System.Windows.Forms.Label()
        Me.lblSearch11 = New System.Windows.Forms.Label()
        Me.lblSearch13 = New System.Windows.Forms.Label()
        Me.lblSearch14 = New System.Windows.Forms.Label()
        Me.lblSearch15 = New System.Windows.Forms.Label()
        Me.lblSearch01 = New System.Windows.Forms.Label()
        Me.lblNumberDue02 = New System.Windows.Forms.Label()
        Me.lblNumberDue04 = New System.Windows.Forms.Label()
        Me.lblNumberDue08 = New System.Windows.Forms.Label()
        Me.lblNumberDue07 = New System.Windows.Forms.Label()
        Me.lblNumberDue06 = New System.Windows.Forms.Label()
        Me.lblNumberDue05 = New System.Windows.Forms.Label()
        Me.lblNumberDue01 = New System.Windows.Forms.Label()
        Me.lblNumberDue15 = New System.Windows.Forms.Label()
        Me.lblNumberDue14 = New System.Windows.Forms.Label()
        Me.lblNumberDue13 = New System.Windows.Forms.Label()
        Me.lblNumberDue12 = New System.Windows.Forms.Label()
        Me.lblNumberDue11 = New System.Windows.Forms.Label()
        Me.lblNumberDue10 = New System.Windows.Forms.Label()
        Me.lblNumberDue09 = New System.Windows.Forms.Label()
        Me.lblNumberDue03 = New System.Windows.Forms.Label()
        Me.lstSearch_02 = New System.Windows.Forms.ListBox()
        Me.lstSearch_03 = New System.Windows.Forms.ListBox()
        Me.lstSearch_04 = New System.Windows.Forms.ListBox()
        Me.lstSearch_05 = New System.Windows.Forms.ListBox()
        Me.lstSearch_06 = New System.Windows.Forms.ListBox()
        Me.lstSearch_07 = New System.Windows.Forms.ListBox()
        Me.lstSearch_08 = New System.Windows.Forms.ListBox()
        Me.lstSearch_09 = New System.Windows.Forms.ListBox()
        Me.lstSearch_10 = New System.Windows.Forms.ListBox()
        Me.lstSearch_11 = New System.Windows.Forms.ListBox()
        Me.lstSearch_12 = New System.Windows.Forms.ListBox()
        Me.lstSearch_15 = New System.Windows.Forms.ListBox()
        Me.lstSearch_14 = New System.Windows.Forms.ListBox()
        Me.lstSearch_13 = New System.Windows.Forms.ListBox()
        Me.lstSearch_01 = New System.Windows.Forms.ListBox()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.lblWIPHeader = New System.Windows.Forms.Label()
        Me.Line5 = New System.Windows.Forms.Label()
        Me.Line4 = New System.Windows.Forms.Label()
        Me.Line3 = New System.Windows.Forms.Label()
        Me.Line2 = New System.Windows.Forms.Label()
        Me.Line1 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.chkSeeIndy = New System.Windows.Forms.CheckBox()
        Me.chkDefault = New System.Windows.Forms.CheckBox()
        Me.cmdReset = New System.Windows.Forms.Button()
        Me.chkAdmin = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lstDB = New System.Windows.Forms.ListBox()
        Me.lstEnlarge = New System.Windows.Forms.ListBox()
        Me.cmdEnlarge1 = New System.Windows.Forms.Button()
        Me.cmdEnlarge2 = New System.Windows.Forms.Button()
        Me.cmdEnlarge3 = New System.Windows.Forms.Button()
        Me.cmdEnlarge6 = New System.Windows.Forms.Button()
        Me.cmdEnlarge14 = New System.Windows.Forms.Button()
        Me.cmdEnlarge7 = New System.Windows.Forms.Button()
        Me.cmdEnlarge8 = New System.Windows.Forms.Button()
        Me.cmdEnlarge15 = New System.Windows.Forms.Button()
        Me.cmdEnlarge13 = New System.Windows.Forms.Button()
        Me.cmdEnlarge12 = New System.Windows.Forms.Button()
        Me.cmdEnlarge11 = New System.Windows.Forms.Button()
        Me.cmdEnlarge10 = New System.Windows.Forms.Button()
        Me.cmdEnlarge9 = New System.Windows.Forms.Button()
        Me.cmdEnlarge4 = New System.Windows.Forms.Button()
        Me.cmdEnlarge5 = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lstWhoAssigned = New System.Windows.Forms.ComboBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.chkSeeSolicitations = New System.Windows.Forms.CheckBox()
        Me.chkSeeJudgments = New System.Windows.Forms.CheckBox()
        Me.chkSeeCollections = New System.Windows.Forms.CheckBox()
        Me.cmdEnlarge16 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblNumberDue16 = New System.Windows.Forms.Label()
        Me.lstSearch_16 = New System.Windows.Forms.ListBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.cmdPopQuickCollect = New System.Windows.Forms.Button()
        Me.cmdNotEnlarged = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar()
        Me.PanelM1 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.PanelM1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblSearch02
        '
        Me.lblSearch02.AutoSize = True
        Me.lblSearch02.BackColor = System.Drawing.Color.Transparent
        Me.lblSearch02.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearch02.Location = New System.Drawing.Point(19, 189)
        Me.lblSearch02.Name = "lblSearch02"
        Me.lblSearch02.Size = New System.Drawing.Size(209, 15)
        Me.lblSearch02.TabIndex = 263
        Me.lblSearch02.Text = "Missing Agreement Expiration Date:"
        '
        'lblSearch03
        '
        Me.lblSearch03.AutoSize = True
        Me.lblSearch03.BackColor = System.Drawing.Color.Transparent
        Me.lblSearch03.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearch03.Location = New System.Drawing.Point(19, 261)
        Me.lblSearch03.Name = "lblSearch03"
        Me.lblSearch03.Size = New System.Drawing.Size(181, 15)
        Me.lblSearch03.TabIndex = 262
        Me.lblSearch03.Text = "Missing JC Agreement Names:"
        '
        'lblSearch04
        '
        Me.lblSearch04.AutoSize = True
        Me.lblSearch04.BackColor = System.Drawing.Color.Transparent
        Me.lblSearch04.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearch04.Location = New System.Drawing.Point(19, 333)
        Me.lblSearch04.Name = "lblSearch04"
        Me.lblSearch04.Size = New System.Drawing.Size(181, 15)
        Me.lblSearch04.TabIndex = 261
        Me.lblSearch04.Text = "Missing JD Agreement Names:"
        '
        'lblSearch05
        '
        Me.lblSearch05.AutoSize = True
        Me.lblSearch05.BackColor = System.Drawing.Color.Transparent
        Me.lblSearch05.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearch05.Location = New System.Drawing.Point(19, 405)
        Me.lblSearch05.Name = "lblSearch05"
        Me.lblSearch05.Size = New System.Drawing.Size(103, 15)
        Me.lblSearch05.TabIndex = 260
        Me.lblSearch05.Text = "Missing Creditor:"
        '
        'lblSearch06
        '
        Me.lblSearch06.AutoSize = True
        Me.lblSearch06.BackColor = System.Drawing.Color.Transparent
        Me.lblSearch06.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearch06.Location = New System.Drawing.Point(19, 477)
        Me.lblSearch06.Name = "lblSearch06"
        Me.lblSearch06.Size = New System.Drawing.Size(82, 15)
        Me.lblSearch06.TabIndex = 259
        Me.lblSearch06.Text = "Missing DOB:"
        '
        'lblSearch07
        '
        Me.lblSearch07.AutoSize = True
        Me.lblSearch07.BackColor = System.Drawing.Color.Transparent
        Me.lblSearch07.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearch07.Location = New System.Drawing.Point(19, 549)
        Me.lblSearch07.Name = "lblSearch07"
        Me.lblSearch07.Size = New System.Drawing.Size(84, 15)
        Me.lblSearch07.TabIndex = 258
        Me.lblSearch07.Text = "Missing SSN :"
        '
        'lblSearch08
        '
        Me.lblSearch08.AutoSize = True
        Me.lblSearch08.BackColor = System.Drawing.Color.Transparent
        Me.lblSearch08.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearch08.Location = New System.Drawing.Point(19, 621)
        Me.lblSearch08.Name = "lblSearch08"
        Me.lblSearch08.Size = New System.Drawing.Size(83, 15)
        Me.lblSearch08.TabIndex = 257
        Me.lblSearch08.Text = "No Searches:"
        '
        'lblSearch10
        '
        Me.lblSearch10.AutoSize = True
        Me.lblSearch10.BackColor = System.Drawing.Color.Transparent
        Me.lblSearch10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearch10.Location = New System.Drawing.Point(514, 189)
        Me.lblSearch10.Name = "lblSearch10"
        Me.lblSearch10.Size = New System.Drawing.Size(193, 15)
        Me.lblSearch10.TabIndex = 256
        Me.lblSearch10.Text = "Missing Satisfied or Closed Date:"
        '
        'lblSearch12
        '
        Me.lblSearch12.AutoSize = True
        Me.lblSearch12.BackColor = System.Drawing.Color.Transparent
        Me.lblSearch12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearch12.Location = New System.Drawing.Point(514, 333)
        Me.lblSearch12.Name = "lblSearch12"
        Me.lblSearch12.Size = New System.Drawing.Size(128, 15)
        Me.lblSearch12.TabIndex = 255
        Me.lblSearch12.Text = "InActive Solicitations:"
        '
        'lblSearch09
        '
        Me.lblSearch09.AutoSize = True
        Me.lblSearch09.BackColor = System.Drawing.Color.Transparent
        Me.lblSearch09.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearch09.Location = New System.Drawing.Point(514, 117)
        Me.lblSearch09.Name = "lblSearch09"
        Me.lblSearch09.Size = New System.Drawing.Size(154, 15)
        Me.lblSearch09.TabIndex = 254
        Me.lblSearch09.Text = "Missing Reason for Close:"
        '
        'lblSearch11
        '
        Me.lblSearch11.AutoSize = True
        Me.lblSearch11.BackColor = System.Drawing.Color.Transparent
        Me.lblSearch11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearch11.Location = New System.Drawing.Point(514, 261)
        Me.lblSearch11.Name = "lblSearch11"
        Me.lblSearch11.Size = New System.Drawing.Size(133, 15)
        Me.lblSearch11.TabIndex = 253
        Me.lblSearch11.Text = "Missing Mailing Name:"
        '
        'lblSearch13
        '
        Me.lblSearch13.AutoSize = True
        Me.lblSearch13.BackColor = System.Drawing.Color.Transparent
        Me.lblSearch13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearch13.Location = New System.Drawing.Point(514, 405)
        Me.lblSearch13.Name = "lblSearch13"
        Me.lblSearch13.Size = New System.Drawing.Size(188, 15)
        Me.lblSearch13.TabIndex = 252
        Me.lblSearch13.Text = "Debtors Without Paid Searches:"
        '
        'lblSearch14
        '
        Me.lblSearch14.BackColor = System.Drawing.Color.Transparent
        Me.lblSearch14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearch14.Location = New System.Drawing.Point(514, 477)
        Me.lblSearch14.Name = "lblSearch14"
        Me.lblSearch14.Size = New System.Drawing.Size(167, 16)
        Me.lblSearch14.TabIndex = 251
        Me.lblSearch14.Text = "Accounts Wtih No Debtors:"
        '
        'lblSearch15
        '
        Me.lblSearch15.BackColor = System.Drawing.Color.Transparent
        Me.lblSearch15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearch15.Location = New System.Drawing.Point(514, 549)
        Me.lblSearch15.Name = "lblSearch15"
        Me.lblSearch15.Size = New System.Drawing.Size(167, 16)
        Me.lblSearch15.TabIndex = 250
        Me.lblSearch15.Text = "Creditors with 0 %:"
        '
        'lblSearch01
        '
        Me.lblSearch01.AutoSize = True
        Me.lblSearch01.BackColor = System.Drawing.Color.Transparent
        Me.lblSearch01.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearch01.Location = New System.Drawing.Point(19, 117)
        Me.lblSearch01.Name = "lblSearch01"
        Me.lblSearch01.Size = New System.Drawing.Size(204, 15)
        Me.lblSearch01.TabIndex = 249
        Me.lblSearch01.Text = "Missing Agreement Received Date:"
        '
        'lblNumberDue02
        '
        Me.lblNumberDue02.BackColor = System.Drawing.SystemColors.Info
        Me.lblNumberDue02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNumberDue02.Location = New System.Drawing.Point(427, 230)
        Me.lblNumberDue02.Name = "lblNumberDue02"
        Me.lblNumberDue02.Size = New System.Drawing.Size(65, 17)
        Me.lblNumberDue02.TabIndex = 247
        '
        'lblNumberDue04
        '
        Me.lblNumberDue04.BackColor = System.Drawing.SystemColors.Info
        Me.lblNumberDue04.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNumberDue04.Location = New System.Drawing.Point(427, 374)
        Me.lblNumberDue04.Name = "lblNumberDue04"
        Me.lblNumberDue04.Size = New System.Drawing.Size(65, 17)
        Me.lblNumberDue04.TabIndex = 246
        '
        'lblNumberDue08
        '
        Me.lblNumberDue08.BackColor = System.Drawing.SystemColors.Info
        Me.lblNumberDue08.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNumberDue08.Location = New System.Drawing.Point(427, 662)
        Me.lblNumberDue08.Name = "lblNumberDue08"
        Me.lblNumberDue08.Size = New System.Drawing.Size(65, 17)
        Me.lblNumberDue08.TabIndex = 245
        '
        'lblNumberDue07
        '
        Me.lblNumberDue07.BackColor = System.Drawing.SystemColors.Info
        Me.lblNumberDue07.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNumberDue07.Location = New System.Drawing.Point(427, 590)
        Me.lblNumberDue07.Name = "lblNumberDue07"
        Me.lblNumberDue07.Size = New System.Drawing.Size(65, 17)
        Me.lblNumberDue07.TabIndex = 244
        '
        'lblNumberDue06
        '
        Me.lblNumberDue06.BackColor = System.Drawing.SystemColors.Info
        Me.lblNumberDue06.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNumberDue06.Location = New System.Drawing.Point(427, 518)
        Me.lblNumberDue06.Name = "lblNumberDue06"
        Me.lblNumberDue06.Size = New System.Drawing.Size(65, 17)
        Me.lblNumberDue06.TabIndex = 243
        '
        'lblNumberDue05
        '
        Me.lblNumberDue05.BackColor = System.Drawing.SystemColors.Info
        Me.lblNumberDue05.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNumberDue05.Location = New System.Drawing.Point(427, 446)
        Me.lblNumberDue05.Name = "lblNumberDue05"
        Me.lblNumberDue05.Size = New System.Drawing.Size(65, 17)
        Me.lblNumberDue05.TabIndex = 242
        '
        'lblNumberDue01
        '
        Me.lblNumberDue01.BackColor = System.Drawing.SystemColors.Info
        Me.lblNumberDue01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNumberDue01.Location = New System.Drawing.Point(427, 158)
        Me.lblNumberDue01.Name = "lblNumberDue01"
        Me.lblNumberDue01.Size = New System.Drawing.Size(65, 17)
        Me.lblNumberDue01.TabIndex = 238
        '
        'lblNumberDue15
        '
        Me.lblNumberDue15.BackColor = System.Drawing.SystemColors.Info
        Me.lblNumberDue15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNumberDue15.Location = New System.Drawing.Point(917, 590)
        Me.lblNumberDue15.Name = "lblNumberDue15"
        Me.lblNumberDue15.Size = New System.Drawing.Size(65, 17)
        Me.lblNumberDue15.TabIndex = 237
        '
        'lblNumberDue14
        '
        Me.lblNumberDue14.BackColor = System.Drawing.SystemColors.Info
        Me.lblNumberDue14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNumberDue14.Location = New System.Drawing.Point(917, 518)
        Me.lblNumberDue14.Name = "lblNumberDue14"
        Me.lblNumberDue14.Size = New System.Drawing.Size(65, 17)
        Me.lblNumberDue14.TabIndex = 235
        '
        'lblNumberDue13
        '
        Me.lblNumberDue13.BackColor = System.Drawing.SystemColors.Info
        Me.lblNumberDue13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNumberDue13.Location = New System.Drawing.Point(917, 446)
        Me.lblNumberDue13.Name = "lblNumberDue13"
        Me.lblNumberDue13.Size = New System.Drawing.Size(65, 17)
        Me.lblNumberDue13.TabIndex = 233
        '
        'lblNumberDue12
        '
        Me.lblNumberDue12.BackColor = System.Drawing.SystemColors.Info
        Me.lblNumberDue12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNumberDue12.Location = New System.Drawing.Point(917, 374)
        Me.lblNumberDue12.Name = "lblNumberDue12"
        Me.lblNumberDue12.Size = New System.Drawing.Size(65, 17)
        Me.lblNumberDue12.TabIndex = 231
        '
        'lblNumberDue11
        '
        Me.lblNumberDue11.BackColor = System.Drawing.SystemColors.Info
        Me.lblNumberDue11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNumberDue11.Location = New System.Drawing.Point(917, 302)
        Me.lblNumberDue11.Name = "lblNumberDue11"
        Me.lblNumberDue11.Size = New System.Drawing.Size(65, 17)
        Me.lblNumberDue11.TabIndex = 229
        '
        'lblNumberDue10
        '
        Me.lblNumberDue10.BackColor = System.Drawing.SystemColors.Info
        Me.lblNumberDue10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNumberDue10.Location = New System.Drawing.Point(917, 230)
        Me.lblNumberDue10.Name = "lblNumberDue10"
        Me.lblNumberDue10.Size = New System.Drawing.Size(65, 17)
        Me.lblNumberDue10.TabIndex = 227
        '
        'lblNumberDue09
        '
        Me.lblNumberDue09.BackColor = System.Drawing.SystemColors.Info
        Me.lblNumberDue09.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNumberDue09.Location = New System.Drawing.Point(917, 158)
        Me.lblNumberDue09.Name = "lblNumberDue09"
        Me.lblNumberDue09.Size = New System.Drawing.Size(65, 17)
        Me.lblNumberDue09.TabIndex = 225
        '
        'lblNumberDue03
        '
        Me.lblNumberDue03.BackColor = System.Drawing.SystemColors.Info
        Me.lblNumberDue03.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNumberDue03.Location = New System.Drawing.Point(427, 302)
        Me.lblNumberDue03.Name = "lblNumberDue03"
        Me.lblNumberDue03.Size = New System.Drawing.Size(65, 17)
        Me.lblNumberDue03.TabIndex = 222
        '
        'lstSearch_02
        '
        Me.lstSearch_02.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstSearch_02.FormattingEnabled = True
        Me.lstSearch_02.ItemHeight = 14
        Me.lstSearch_02.Location = New System.Drawing.Point(19, 206)
        Me.lstSearch_02.Name = "lstSearch_02"
        Me.lstSearch_02.Size = New System.Drawing.Size(399, 32)
        Me.lstSearch_02.TabIndex = 218
        Me.lstSearch_02.TabStop = False
        '
        'lstSearch_03
        '
        Me.lstSearch_03.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstSearch_03.FormattingEnabled = True
        Me.lstSearch_03.ItemHeight = 14
        Me.lstSearch_03.Location = New System.Drawing.Point(19, 278)
        Me.lstSearch_03.Name = "lstSearch_03"
        Me.lstSearch_03.Size = New System.Drawing.Size(399, 32)
        Me.lstSearch_03.TabIndex = 217
        Me.lstSearch_03.TabStop = False
        '
        'lstSearch_04
        '
        Me.lstSearch_04.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstSearch_04.FormattingEnabled = True
        Me.lstSearch_04.ItemHeight = 14
        Me.lstSearch_04.Location = New System.Drawing.Point(19, 350)
        Me.lstSearch_04.Name = "lstSearch_04"
        Me.lstSearch_04.Size = New System.Drawing.Size(399, 32)
        Me.lstSearch_04.TabIndex = 216
        Me.lstSearch_04.TabStop = False
        '
        'lstSearch_05
        '
        Me.lstSearch_05.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstSearch_05.FormattingEnabled = True
        Me.lstSearch_05.ItemHeight = 14
        Me.lstSearch_05.Location = New System.Drawing.Point(19, 422)
        Me.lstSearch_05.Name = "lstSearch_05"
        Me.lstSearch_05.Size = New System.Drawing.Size(399, 32)
        Me.lstSearch_05.TabIndex = 215
        Me.lstSearch_05.TabStop = False
        '
        'lstSearch_06
        '
        Me.lstSearch_06.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstSearch_06.FormattingEnabled = True
        Me.lstSearch_06.ItemHeight = 14
        Me.lstSearch_06.Location = New System.Drawing.Point(19, 494)
        Me.lstSearch_06.Name = "lstSearch_06"
        Me.lstSearch_06.Size = New System.Drawing.Size(399, 32)
        Me.lstSearch_06.TabIndex = 214
        Me.lstSearch_06.TabStop = False
        '
        'lstSearch_07
        '
        Me.lstSearch_07.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstSearch_07.FormattingEnabled = True
        Me.lstSearch_07.ItemHeight = 14
        Me.lstSearch_07.Location = New System.Drawing.Point(19, 566)
        Me.lstSearch_07.Name = "lstSearch_07"
        Me.lstSearch_07.Size = New System.Drawing.Size(399, 32)
        Me.lstSearch_07.TabIndex = 213
        Me.lstSearch_07.TabStop = False
        '
        'lstSearch_08
        '
        Me.lstSearch_08.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstSearch_08.FormattingEnabled = True
        Me.lstSearch_08.ItemHeight = 14
        Me.lstSearch_08.Location = New System.Drawing.Point(19, 638)
        Me.lstSearch_08.Name = "lstSearch_08"
        Me.lstSearch_08.Size = New System.Drawing.Size(399, 32)
        Me.lstSearch_08.TabIndex = 212
        Me.lstSearch_08.TabStop = False
        '
        'lstSearch_09
        '
        Me.lstSearch_09.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstSearch_09.FormattingEnabled = True
        Me.lstSearch_09.ItemHeight = 14
        Me.lstSearch_09.Location = New System.Drawing.Point(514, 134)
        Me.lstSearch_09.Name = "lstSearch_09"
        Me.lstSearch_09.Size = New System.Drawing.Size(399, 32)
        Me.lstSearch_09.TabIndex = 211
        Me.lstSearch_09.TabStop = False
        '
        'lstSearch_10
        '
        Me.lstSearch_10.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstSearch_10.FormattingEnabled = True
        Me.lstSearch_10.ItemHeight = 14
        Me.lstSearch_10.Location = New System.Drawing.Point(514, 206)
        Me.lstSearch_10.Name = "lstSearch_10"
        Me.lstSearch_10.Size = New System.Drawing.Size(399, 32)
        Me.lstSearch_10.TabIndex = 210
        Me.lstSearch_10.TabStop = False
        '
        'lstSearch_11
        '
        Me.lstSearch_11.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstSearch_11.FormattingEnabled = True
        Me.lstSearch_11.ItemHeight = 14
        Me.lstSearch_11.Location = New System.Drawing.Point(514, 278)
        Me.lstSearch_11.Name = "lstSearch_11"
        Me.lstSearch_11.Size = New System.Drawing.Size(399, 32)
        Me.lstSearch_11.TabIndex = 209
        Me.lstSearch_11.TabStop = False
        '
        'lstSearch_12
        '
        Me.lstSearch_12.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstSearch_12.FormattingEnabled = True
        Me.lstSearch_12.ItemHeight = 14
        Me.lstSearch_12.Location = New System.Drawing.Point(514, 350)
        Me.lstSearch_12.Name = "lstSearch_12"
        Me.lstSearch_12.Size = New System.Drawing.Size(399, 32)
        Me.lstSearch_12.TabIndex = 208
        Me.lstSearch_12.TabStop = False
        '
        'lstSearch_15
        '
        Me.lstSearch_15.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstSearch_15.FormattingEnabled = True
        Me.lstSearch_15.ItemHeight = 14
        Me.lstSearch_15.Location = New System.Drawing.Point(514, 566)
        Me.lstSearch_15.Name = "lstSearch_15"
        Me.lstSearch_15.Size = New System.Drawing.Size(399, 32)
        Me.lstSearch_15.TabIndex = 207
        Me.lstSearch_15.TabStop = False
        '
        'lstSearch_14
        '
        Me.lstSearch_14.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstSearch_14.FormattingEnabled = True
        Me.lstSearch_14.ItemHeight = 14
        Me.lstSearch_14.Location = New System.Drawing.Point(514, 494)
        Me.lstSearch_14.Name = "lstSearch_14"
        Me.lstSearch_14.Size = New System.Drawing.Size(399, 32)
        Me.lstSearch_14.TabIndex = 206
        Me.lstSearch_14.TabStop = False
        '
        'lstSearch_13
        '
        Me.lstSearch_13.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstSearch_13.FormattingEnabled = True
        Me.lstSearch_13.ItemHeight = 14
        Me.lstSearch_13.Location = New System.Drawing.Point(514, 422)
        Me.lstSearch_13.Name = "lstSearch_13"
        Me.lstSearch_13.Size = New System.Drawing.Size(399, 32)
        Me.lstSearch_13.TabIndex = 205
        Me.lstSearch_13.TabStop = False
        '
        'lstSearch_01
        '
        Me.lstSearch_01.Font = New System.Drawing.Font("Courier New", 8.25!)
        Me.lstSearch_01.FormattingEnabled = True
        Me.lstSearch_01.ItemHeight = 14
        Me.lstSearch_01.Location = New System.Drawing.Point(19, 134)
        Me.lstSearch_01.Name = "lstSearch_01"
        Me.lstSearch_01.Size = New System.Drawing.Size(399, 32)
        Me.lstSearch_01.TabIndex = 204
        Me.lstSearch_01.TabStop = False
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClose.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClose.Location = New System.Drawing.Point(878, 15)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClose.Size = New System.Drawing.Size(123, 49)
        Me.cmdClose.TabIndex = 196
        Me.cmdClose.Text = "Close"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'lblWIPHeader
        '
        Me.lblWIPHeader.BackColor = System.Drawing.Color.Transparent
        Me.lblWIPHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblWIPHeader.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWIPHeader.ForeColor = System.Drawing.Color.Red
        Me.lblWIPHeader.Location = New System.Drawing.Point(448, 9)
        Me.lblWIPHeader.Name = "lblWIPHeader"
        Me.lblWIPHeader.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblWIPHeader.Size = New System.Drawing.Size(241, 49)
        Me.lblWIPHeader.TabIndex = 197
        Me.lblWIPHeader.Text = "Maintenance"
        Me.lblWIPHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Line5
        '
        Me.Line5.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line5.Location = New System.Drawing.Point(988, 102)
        Me.Line5.Name = "Line5"
        Me.Line5.Size = New System.Drawing.Size(3, 594)
        Me.Line5.TabIndex = 199
        '
        'Line4
        '
        Me.Line4.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line4.Location = New System.Drawing.Point(10, 102)
        Me.Line4.Name = "Line4"
        Me.Line4.Size = New System.Drawing.Size(980, 3)
        Me.Line4.TabIndex = 200
        '
        'Line3
        '
        Me.Line3.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line3.Location = New System.Drawing.Point(10, 102)
        Me.Line3.Name = "Line3"
        Me.Line3.Size = New System.Drawing.Size(3, 593)
        Me.Line3.TabIndex = 201
        '
        'Line2
        '
        Me.Line2.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line2.Location = New System.Drawing.Point(10, 694)
        Me.Line2.Name = "Line2"
        Me.Line2.Size = New System.Drawing.Size(980, 3)
        Me.Line2.TabIndex = 202
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line1.Location = New System.Drawing.Point(499, 102)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(3, 593)
        Me.Line1.TabIndex = 203
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.ProgressBar1)
        Me.Panel2.Controls.Add(Me.Label57)
        Me.Panel2.Location = New System.Drawing.Point(313, 312)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(382, 80)
        Me.Panel2.TabIndex = 1528
        Me.Panel2.Visible = False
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
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(3, 17)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(344, 16)
        Me.Label57.TabIndex = 78
        Me.Label57.Text = "This can take a few minutes. Please be patient ..."
        '
        'chkSeeIndy
        '
        Me.chkSeeIndy.AutoSize = True
        Me.chkSeeIndy.BackColor = System.Drawing.Color.Transparent
        Me.chkSeeIndy.Enabled = False
        Me.chkSeeIndy.Location = New System.Drawing.Point(85, 43)
        Me.chkSeeIndy.Name = "chkSeeIndy"
        Me.chkSeeIndy.Size = New System.Drawing.Size(157, 17)
        Me.chkSeeIndy.TabIndex = 1541
        Me.chkSeeIndy.Text = "See Independent Collectors"
        Me.chkSeeIndy.UseVisualStyleBackColor = False
        Me.chkSeeIndy.Visible = False
        '
        'chkDefault
        '
        Me.chkDefault.AutoSize = True
        Me.chkDefault.BackColor = System.Drawing.Color.Transparent
        Me.chkDefault.Enabled = False
        Me.chkDefault.Location = New System.Drawing.Point(85, 3)
        Me.chkDefault.Name = "chkDefault"
        Me.chkDefault.Size = New System.Drawing.Size(162, 17)
        Me.chkDefault.TabIndex = 1540
        Me.chkDefault.Text = "Set 'See all Users' as Default"
        Me.chkDefault.UseVisualStyleBackColor = False
        Me.chkDefault.Visible = False
        '
        'cmdReset
        '
        Me.cmdReset.BackColor = System.Drawing.SystemColors.Control
        Me.cmdReset.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdReset.Enabled = False
        Me.cmdReset.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdReset.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdReset.Location = New System.Drawing.Point(10, 17)
        Me.cmdReset.Name = "cmdReset"
        Me.cmdReset.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdReset.Size = New System.Drawing.Size(70, 28)
        Me.cmdReset.TabIndex = 1539
        Me.cmdReset.Text = "Refresh"
        Me.cmdReset.UseVisualStyleBackColor = True
        '
        'chkAdmin
        '
        Me.chkAdmin.AutoSize = True
        Me.chkAdmin.BackColor = System.Drawing.Color.Transparent
        Me.chkAdmin.Enabled = False
        Me.chkAdmin.Location = New System.Drawing.Point(85, 23)
        Me.chkAdmin.Name = "chkAdmin"
        Me.chkAdmin.Size = New System.Drawing.Size(88, 17)
        Me.chkAdmin.TabIndex = 1538
        Me.chkAdmin.Text = "See all Users"
        Me.chkAdmin.UseVisualStyleBackColor = False
        Me.chkAdmin.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Cyan
        Me.Panel1.Controls.Add(Me.LinkLabel3)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.lstDB)
        Me.Panel1.Location = New System.Drawing.Point(304, 267)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(400, 159)
        Me.Panel1.TabIndex = 1543
        Me.Panel1.Visible = False
        '
        'LinkLabel3
        '
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel3.Location = New System.Drawing.Point(334, 11)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(50, 16)
        Me.LinkLabel3.TabIndex = 185
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "Cancel"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 37)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(384, 31)
        Me.Label1.TabIndex = 182
        Me.Label1.Text = "Select which database you want to look at:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        'lstEnlarge
        '
        Me.lstEnlarge.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstEnlarge.FormattingEnabled = True
        Me.lstEnlarge.ItemHeight = 18
        Me.lstEnlarge.Location = New System.Drawing.Point(10, 90)
        Me.lstEnlarge.Name = "lstEnlarge"
        Me.lstEnlarge.Size = New System.Drawing.Size(646, 472)
        Me.lstEnlarge.TabIndex = 1544
        Me.lstEnlarge.TabStop = False
        '
        'cmdEnlarge1
        '
        Me.cmdEnlarge1.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEnlarge1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEnlarge1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEnlarge1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEnlarge1.Location = New System.Drawing.Point(427, 134)
        Me.cmdEnlarge1.Name = "cmdEnlarge1"
        Me.cmdEnlarge1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEnlarge1.Size = New System.Drawing.Size(65, 23)
        Me.cmdEnlarge1.TabIndex = 1545
        Me.cmdEnlarge1.Text = "Enlarge"
        Me.cmdEnlarge1.UseVisualStyleBackColor = False
        '
        'cmdEnlarge2
        '
        Me.cmdEnlarge2.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEnlarge2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEnlarge2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEnlarge2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEnlarge2.Location = New System.Drawing.Point(427, 206)
        Me.cmdEnlarge2.Name = "cmdEnlarge2"
        Me.cmdEnlarge2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEnlarge2.Size = New System.Drawing.Size(65, 23)
        Me.cmdEnlarge2.TabIndex = 1547
        Me.cmdEnlarge2.Text = "Enlarge"
        Me.cmdEnlarge2.UseVisualStyleBackColor = False
        '
        'cmdEnlarge3
        '
        Me.cmdEnlarge3.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEnlarge3.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEnlarge3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEnlarge3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEnlarge3.Location = New System.Drawing.Point(427, 278)
        Me.cmdEnlarge3.Name = "cmdEnlarge3"
        Me.cmdEnlarge3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEnlarge3.Size = New System.Drawing.Size(65, 23)
        Me.cmdEnlarge3.TabIndex = 1548
        Me.cmdEnlarge3.Text = "Enlarge"
        Me.cmdEnlarge3.UseVisualStyleBackColor = False
        '
        'cmdEnlarge6
        '
        Me.cmdEnlarge6.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEnlarge6.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEnlarge6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEnlarge6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEnlarge6.Location = New System.Drawing.Point(427, 494)
        Me.cmdEnlarge6.Name = "cmdEnlarge6"
        Me.cmdEnlarge6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEnlarge6.Size = New System.Drawing.Size(65, 23)
        Me.cmdEnlarge6.TabIndex = 1549
        Me.cmdEnlarge6.Text = "Enlarge"
        Me.cmdEnlarge6.UseVisualStyleBackColor = False
        '
        'cmdEnlarge14
        '
        Me.cmdEnlarge14.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEnlarge14.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEnlarge14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEnlarge14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEnlarge14.Location = New System.Drawing.Point(917, 494)
        Me.cmdEnlarge14.Name = "cmdEnlarge14"
        Me.cmdEnlarge14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEnlarge14.Size = New System.Drawing.Size(65, 23)
        Me.cmdEnlarge14.TabIndex = 1550
        Me.cmdEnlarge14.Text = "Enlarge"
        Me.cmdEnlarge14.UseVisualStyleBackColor = False
        '
        'cmdEnlarge7
        '
        Me.cmdEnlarge7.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEnlarge7.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEnlarge7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEnlarge7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEnlarge7.Location = New System.Drawing.Point(427, 566)
        Me.cmdEnlarge7.Name = "cmdEnlarge7"
        Me.cmdEnlarge7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEnlarge7.Size = New System.Drawing.Size(65, 23)
        Me.cmdEnlarge7.TabIndex = 1551
        Me.cmdEnlarge7.Text = "Enlarge"
        Me.cmdEnlarge7.UseVisualStyleBackColor = False
        '
        'cmdEnlarge8
        '
        Me.cmdEnlarge8.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEnlarge8.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEnlarge8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEnlarge8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEnlarge8.Location = New System.Drawing.Point(427, 638)
        Me.cmdEnlarge8.Name = "cmdEnlarge8"
        Me.cmdEnlarge8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEnlarge8.Size = New System.Drawing.Size(65, 23)
        Me.cmdEnlarge8.TabIndex = 1552
        Me.cmdEnlarge8.Text = "Enlarge"
        Me.cmdEnlarge8.UseVisualStyleBackColor = False
        '
        'cmdEnlarge15
        '
        Me.cmdEnlarge15.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEnlarge15.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEnlarge15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEnlarge15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEnlarge15.Location = New System.Drawing.Point(917, 566)
        Me.cmdEnlarge15.Name = "cmdEnlarge15"
        Me.cmdEnlarge15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEnlarge15.Size = New System.Drawing.Size(65, 23)
        Me.cmdEnlarge15.TabIndex = 1553
        Me.cmdEnlarge15.Text = "Enlarge"
        Me.cmdEnlarge15.UseVisualStyleBackColor = False
        '
        'cmdEnlarge13
        '
        Me.cmdEnlarge13.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEnlarge13.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEnlarge13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEnlarge13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEnlarge13.Location = New System.Drawing.Point(917, 422)
        Me.cmdEnlarge13.Name = "cmdEnlarge13"
        Me.cmdEnlarge13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEnlarge13.Size = New System.Drawing.Size(65, 23)
        Me.cmdEnlarge13.TabIndex = 1554
        Me.cmdEnlarge13.Text = "Enlarge"
        Me.cmdEnlarge13.UseVisualStyleBackColor = False
        '
        'cmdEnlarge12
        '
        Me.cmdEnlarge12.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEnlarge12.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEnlarge12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEnlarge12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEnlarge12.Location = New System.Drawing.Point(917, 350)
        Me.cmdEnlarge12.Name = "cmdEnlarge12"
        Me.cmdEnlarge12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEnlarge12.Size = New System.Drawing.Size(65, 23)
        Me.cmdEnlarge12.TabIndex = 1555
        Me.cmdEnlarge12.Text = "Enlarge"
        Me.cmdEnlarge12.UseVisualStyleBackColor = False
        '
        'cmdEnlarge11
        '
        Me.cmdEnlarge11.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEnlarge11.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEnlarge11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEnlarge11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEnlarge11.Location = New System.Drawing.Point(917, 278)
        Me.cmdEnlarge11.Name = "cmdEnlarge11"
        Me.cmdEnlarge11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEnlarge11.Size = New System.Drawing.Size(65, 23)
        Me.cmdEnlarge11.TabIndex = 1556
        Me.cmdEnlarge11.Text = "Enlarge"
        Me.cmdEnlarge11.UseVisualStyleBackColor = False
        '
        'cmdEnlarge10
        '
        Me.cmdEnlarge10.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEnlarge10.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEnlarge10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEnlarge10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEnlarge10.Location = New System.Drawing.Point(917, 206)
        Me.cmdEnlarge10.Name = "cmdEnlarge10"
        Me.cmdEnlarge10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEnlarge10.Size = New System.Drawing.Size(65, 23)
        Me.cmdEnlarge10.TabIndex = 1557
        Me.cmdEnlarge10.Text = "Enlarge"
        Me.cmdEnlarge10.UseVisualStyleBackColor = False
        '
        'cmdEnlarge9
        '
        Me.cmdEnlarge9.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEnlarge9.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEnlarge9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEnlarge9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEnlarge9.Location = New System.Drawing.Point(917, 134)
        Me.cmdEnlarge9.Name = "cmdEnlarge9"
        Me.cmdEnlarge9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEnlarge9.Size = New System.Drawing.Size(65, 23)
        Me.cmdEnlarge9.TabIndex = 1558
        Me.cmdEnlarge9.Text = "Enlarge"
        Me.cmdEnlarge9.UseVisualStyleBackColor = False
        '
        'cmdEnlarge4
        '
        Me.cmdEnlarge4.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEnlarge4.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEnlarge4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEnlarge4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEnlarge4.Location = New System.Drawing.Point(427, 350)
        Me.cmdEnlarge4.Name = "cmdEnlarge4"
        Me.cmdEnlarge4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEnlarge4.Size = New System.Drawing.Size(65, 23)
        Me.cmdEnlarge4.TabIndex = 1559
        Me.cmdEnlarge4.Text = "Enlarge"
        Me.cmdEnlarge4.UseVisualStyleBackColor = False
        '
        'cmdEnlarge5
        '
        Me.cmdEnlarge5.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEnlarge5.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEnlarge5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEnlarge5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEnlarge5.Location = New System.Drawing.Point(427, 422)
        Me.cmdEnlarge5.Name = "cmdEnlarge5"
        Me.cmdEnlarge5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEnlarge5.Size = New System.Drawing.Size(65, 23)
        Me.cmdEnlarge5.TabIndex = 1560
        Me.cmdEnlarge5.Text = "Enlarge"
        Me.cmdEnlarge5.UseVisualStyleBackColor = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(10, 71)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(66, 14)
        Me.Label15.TabIndex = 1654
        Me.Label15.Text = "Select User:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label15.Visible = False
        '
        'lstWhoAssigned
        '
        Me.lstWhoAssigned.BackColor = System.Drawing.SystemColors.Window
        Me.lstWhoAssigned.Enabled = False
        Me.lstWhoAssigned.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstWhoAssigned.FormattingEnabled = True
        Me.lstWhoAssigned.Location = New System.Drawing.Point(85, 66)
        Me.lstWhoAssigned.MaxDropDownItems = 20
        Me.lstWhoAssigned.Name = "lstWhoAssigned"
        Me.lstWhoAssigned.Size = New System.Drawing.Size(150, 24)
        Me.lstWhoAssigned.Sorted = True
        Me.lstWhoAssigned.TabIndex = 1653
        Me.lstWhoAssigned.TabStop = False
        Me.lstWhoAssigned.Visible = False
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.chkSeeSolicitations)
        Me.GroupBox3.Controls.Add(Me.chkSeeJudgments)
        Me.GroupBox3.Controls.Add(Me.chkSeeCollections)
        Me.GroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox3.Location = New System.Drawing.Point(287, 16)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(130, 66)
        Me.GroupBox3.TabIndex = 1681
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
        'cmdEnlarge16
        '
        Me.cmdEnlarge16.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEnlarge16.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEnlarge16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEnlarge16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEnlarge16.Location = New System.Drawing.Point(917, 638)
        Me.cmdEnlarge16.Name = "cmdEnlarge16"
        Me.cmdEnlarge16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEnlarge16.Size = New System.Drawing.Size(65, 23)
        Me.cmdEnlarge16.TabIndex = 1685
        Me.cmdEnlarge16.Text = "Enlarge"
        Me.cmdEnlarge16.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(514, 621)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(468, 16)
        Me.Label2.TabIndex = 1684
        Me.Label2.Text = "Pre-Assignment Payments Not Properly Marked With a ‘P’:"
        '
        'lblNumberDue16
        '
        Me.lblNumberDue16.BackColor = System.Drawing.SystemColors.Info
        Me.lblNumberDue16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNumberDue16.Location = New System.Drawing.Point(917, 662)
        Me.lblNumberDue16.Name = "lblNumberDue16"
        Me.lblNumberDue16.Size = New System.Drawing.Size(65, 17)
        Me.lblNumberDue16.TabIndex = 1683
        '
        'lstSearch_16
        '
        Me.lstSearch_16.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstSearch_16.FormattingEnabled = True
        Me.lstSearch_16.ItemHeight = 14
        Me.lstSearch_16.Location = New System.Drawing.Point(514, 638)
        Me.lstSearch_16.Name = "lstSearch_16"
        Me.lstSearch_16.Size = New System.Drawing.Size(399, 32)
        Me.lstSearch_16.TabIndex = 1682
        Me.lstSearch_16.TabStop = False
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Cyan
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.cmdPopQuickCollect)
        Me.Panel3.Controls.Add(Me.lstEnlarge)
        Me.Panel3.Controls.Add(Me.cmdNotEnlarged)
        Me.Panel3.Location = New System.Drawing.Point(169, 53)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(671, 600)
        Me.Panel3.TabIndex = 1752
        Me.Panel3.Visible = False
        '
        'cmdPopQuickCollect
        '
        Me.cmdPopQuickCollect.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPopQuickCollect.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPopQuickCollect.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPopQuickCollect.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPopQuickCollect.Location = New System.Drawing.Point(22, 17)
        Me.cmdPopQuickCollect.Name = "cmdPopQuickCollect"
        Me.cmdPopQuickCollect.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPopQuickCollect.Size = New System.Drawing.Size(220, 38)
        Me.cmdPopQuickCollect.TabIndex = 1575
        Me.cmdPopQuickCollect.Text = "Populate Quick Collect Screen"
        Me.cmdPopQuickCollect.UseVisualStyleBackColor = False
        '
        'cmdNotEnlarged
        '
        Me.cmdNotEnlarged.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNotEnlarged.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdNotEnlarged.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNotEnlarged.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdNotEnlarged.Location = New System.Drawing.Point(579, 17)
        Me.cmdNotEnlarged.Name = "cmdNotEnlarged"
        Me.cmdNotEnlarged.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdNotEnlarged.Size = New System.Drawing.Size(77, 38)
        Me.cmdNotEnlarged.TabIndex = 1546
        Me.cmdNotEnlarged.Text = "Close"
        Me.cmdNotEnlarged.UseVisualStyleBackColor = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.Aqua
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.ProgressBar2)
        Me.Panel4.Location = New System.Drawing.Point(235, 302)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(538, 100)
        Me.Panel4.TabIndex = 1753
        Me.Panel4.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(3, 19)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(532, 25)
        Me.Label3.TabIndex = 78
        Me.Label3.Text = "This can take a few minutes. Please be patient ..."
        '
        'ProgressBar2
        '
        Me.ProgressBar2.BackColor = System.Drawing.Color.LightGray
        Me.ProgressBar2.Location = New System.Drawing.Point(3, 61)
        Me.ProgressBar2.MarqueeAnimationSpeed = 300
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(527, 23)
        Me.ProgressBar2.Step = 1
        Me.ProgressBar2.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.ProgressBar2.TabIndex = 77
        '
        'PanelM1
        '
        Me.PanelM1.BackColor = System.Drawing.Color.Transparent
        Me.PanelM1.Controls.Add(Me.Label4)
        Me.PanelM1.Location = New System.Drawing.Point(528, 3)
        Me.PanelM1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.PanelM1.Name = "PanelM1"
        Me.PanelM1.Size = New System.Drawing.Size(398, 44)
        Me.PanelM1.TabIndex = 1754
        Me.PanelM1.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Courier New", 8.25!)
        Me.Label4.Location = New System.Drawing.Point(14, 9)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 14)
        Me.Label4.TabIndex = 205
        Me.Label4.Text = "Label4"
        Me.Label4.Visible = False
        '
        'FrmMaintenance
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackgroundImage = My.Resources.Resources.lgrey016
        Me.ClientSize = New System.Drawing.Size(1008, 704)
        Me.Controls.Add(Me.PanelM1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.lstSearch_01)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.cmdEnlarge16)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblNumberDue16)
        Me.Controls.Add(Me.lstSearch_16)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.lstWhoAssigned)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.cmdEnlarge9)
        Me.Controls.Add(Me.cmdEnlarge10)
        Me.Controls.Add(Me.cmdEnlarge11)
        Me.Controls.Add(Me.cmdEnlarge12)
        Me.Controls.Add(Me.cmdEnlarge13)
        Me.Controls.Add(Me.cmdEnlarge15)
        Me.Controls.Add(Me.cmdEnlarge8)
        Me.Controls.Add(Me.cmdEnlarge7)
        Me.Controls.Add(Me.cmdEnlarge14)
        Me.Controls.Add(Me.cmdEnlarge6)
        Me.Controls.Add(Me.cmdEnlarge3)
        Me.Controls.Add(Me.cmdEnlarge2)
        Me.Controls.Add(Me.cmdEnlarge1)
        Me.Controls.Add(Me.chkSeeIndy)
        Me.Controls.Add(Me.chkDefault)
        Me.Controls.Add(Me.cmdReset)
        Me.Controls.Add(Me.chkAdmin)
        Me.Controls.Add(Me.lblSearch02)
        Me.Controls.Add(Me.lblSearch03)
        Me.Controls.Add(Me.lblSearch04)
        Me.Controls.Add(Me.lblSearch05)
        Me.Controls.Add(Me.lblSearch06)
        Me.Controls.Add(Me.lblSearch07)
        Me.Controls.Add(Me.lblSearch08)
        Me.Controls.Add(Me.lblSearch10)
        Me.Controls.Add(Me.lblSearch12)
        Me.Controls.Add(Me.lblSearch09)
        Me.Controls.Add(Me.lblSearch11)
        Me.Controls.Add(Me.lblSearch14)
        Me.Controls.Add(Me.lblSearch15)
        Me.Controls.Add(Me.lblSearch01)
        Me.Controls.Add(Me.lblNumberDue02)
        Me.Controls.Add(Me.lblNumberDue04)
        Me.Controls.Add(Me.lblNumberDue08)
        Me.Controls.Add(Me.lblNumberDue07)
        Me.Controls.Add(Me.lblNumberDue06)
        Me.Controls.Add(Me.lblNumberDue05)
        Me.Controls.Add(Me.lblNumberDue01)
        Me.Controls.Add(Me.lblNumberDue15)
        Me.Controls.Add(Me.lblNumberDue14)
        Me.Controls.Add(Me.lblNumberDue13)
        Me.Controls.Add(Me.lblNumberDue12)
        Me.Controls.Add(Me.lblNumberDue11)
        Me.Controls.Add(Me.lblNumberDue10)
        Me.Controls.Add(Me.lblNumberDue09)
        Me.Controls.Add(Me.lblNumberDue03)
        Me.Controls.Add(Me.lstSearch_02)
        Me.Controls.Add(Me.lstSearch_03)
        Me.Controls.Add(Me.lstSearch_04)
        Me.Controls.Add(Me.lstSearch_05)
        Me.Controls.Add(Me.lstSearch_06)
        Me.Controls.Add(Me.lstSearch_07)
        Me.Controls.Add(Me.lstSearch_08)
        Me.Controls.Add(Me.lstSearch_09)
        Me.Controls.Add(Me.lstSearch_10)
        Me.Controls.Add(Me.lstSearch_11)
        Me.Controls.Add(Me.lstSearch_12)
        Me.Controls.Add(Me.lstSearch_15)
        Me.Controls.Add(Me.lstSearch_14)
        Me.Controls.Add(Me.lstSearch_13)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.lblWIPHeader)
        Me.Controls.Add(Me.Line5)
        Me.Controls.Add(Me.Line4)
        Me.Controls.Add(Me.Line3)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.cmdEnlarge5)
        Me.Controls.Add(Me.cmdEnlarge4)
        Me.Controls.Add(Me.lblSearch13)
        Me.Controls.Add(Me.Panel2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmMaintenance"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DraraFen - Maintenance"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.PanelM1.ResumeLayout(False)
        Me.PanelM1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
