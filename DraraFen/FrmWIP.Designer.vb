Partial Class FrmWIP
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmWIP))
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
        Me.lblDays05 = New System.Windows.Forms.Label()
        Me.lblNumberDue02 = New System.Windows.Forms.Label()
        Me.lblNumberDue04 = New System.Windows.Forms.Label()
        Me.lblNumberDue08 = New System.Windows.Forms.Label()
        Me.lblNumberDue07 = New System.Windows.Forms.Label()
        Me.lblNumberDue06 = New System.Windows.Forms.Label()
        Me.lblNumberDue05 = New System.Windows.Forms.Label()
        Me.lblDays08 = New System.Windows.Forms.Label()
        Me.lblDays07 = New System.Windows.Forms.Label()
        Me.lblDays06 = New System.Windows.Forms.Label()
        Me.lblNumberDue01 = New System.Windows.Forms.Label()
        Me.lblNumberDue15 = New System.Windows.Forms.Label()
        Me.lblDays15 = New System.Windows.Forms.Label()
        Me.lblNumberDue14 = New System.Windows.Forms.Label()
        Me.lblDays14 = New System.Windows.Forms.Label()
        Me.lblNumberDue13 = New System.Windows.Forms.Label()
        Me.lblDays13 = New System.Windows.Forms.Label()
        Me.lblNumberDue12 = New System.Windows.Forms.Label()
        Me.lblDays12 = New System.Windows.Forms.Label()
        Me.lblNumberDue11 = New System.Windows.Forms.Label()
        Me.lblDays11 = New System.Windows.Forms.Label()
        Me.lblNumberDue10 = New System.Windows.Forms.Label()
        Me.lblDays10 = New System.Windows.Forms.Label()
        Me.lblNumberDue09 = New System.Windows.Forms.Label()
        Me.lblDays04 = New System.Windows.Forms.Label()
        Me.lblDays09 = New System.Windows.Forms.Label()
        Me.lblNumberDue03 = New System.Windows.Forms.Label()
        Me.lblDays02 = New System.Windows.Forms.Label()
        Me.lblDays03 = New System.Windows.Forms.Label()
        Me.lblDays01 = New System.Windows.Forms.Label()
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
        Me.Line6 = New System.Windows.Forms.Label()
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
        Me.cmdEnlarge9 = New System.Windows.Forms.Button()
        Me.cmdEnlarge10 = New System.Windows.Forms.Button()
        Me.cmdEnlarge11 = New System.Windows.Forms.Button()
        Me.cmdEnlarge12 = New System.Windows.Forms.Button()
        Me.cmdEnlarge13 = New System.Windows.Forms.Button()
        Me.cmdEnlarge14 = New System.Windows.Forms.Button()
        Me.cmdEnlarge15 = New System.Windows.Forms.Button()
        Me.cmdEnlarge8 = New System.Windows.Forms.Button()
        Me.cmdEnlarge7 = New System.Windows.Forms.Button()
        Me.cmdEnlarge6 = New System.Windows.Forms.Button()
        Me.cmdEnlarge5 = New System.Windows.Forms.Button()
        Me.cmdEnlarge4 = New System.Windows.Forms.Button()
        Me.cmdNotEnlarged = New System.Windows.Forms.Button()
        Me.pnlWhichOne = New System.Windows.Forms.Panel()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.Label402 = New System.Windows.Forms.Label()
        Me.lstDebtorMainList = New System.Windows.Forms.ListBox()
        Me.lstWhoAssigned = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.chkNeedSSN1 = New System.Windows.Forms.CheckBox()
        Me.chkNeedDOB1 = New System.Windows.Forms.CheckBox()
        Me.chkNeedDOB2 = New System.Windows.Forms.CheckBox()
        Me.chkNeedSSN2 = New System.Windows.Forms.CheckBox()
        Me.chkNeedDOB3 = New System.Windows.Forms.CheckBox()
        Me.chkNeedSSN3 = New System.Windows.Forms.CheckBox()
        Me.chkNeedDOB4 = New System.Windows.Forms.CheckBox()
        Me.chkNeedSSN4 = New System.Windows.Forms.CheckBox()
        Me.chkNeedDOB5 = New System.Windows.Forms.CheckBox()
        Me.chkNeedSSN5 = New System.Windows.Forms.CheckBox()
        Me.chkNeedDOB6 = New System.Windows.Forms.CheckBox()
        Me.chkNeedSSN6 = New System.Windows.Forms.CheckBox()
        Me.chkNeedDOB7 = New System.Windows.Forms.CheckBox()
        Me.chkNeedSSN7 = New System.Windows.Forms.CheckBox()
        Me.chkNeedDOB8 = New System.Windows.Forms.CheckBox()
        Me.chkNeedSSN8 = New System.Windows.Forms.CheckBox()
        Me.chkNeedDOB9 = New System.Windows.Forms.CheckBox()
        Me.chkNeedSSN9 = New System.Windows.Forms.CheckBox()
        Me.chkNeedDOB10 = New System.Windows.Forms.CheckBox()
        Me.chkNeedSSN10 = New System.Windows.Forms.CheckBox()
        Me.chkNeedDOB11 = New System.Windows.Forms.CheckBox()
        Me.chkNeedSSN11 = New System.Windows.Forms.CheckBox()
        Me.chkNeedDOB12 = New System.Windows.Forms.CheckBox()
        Me.chkNeedSSN12 = New System.Windows.Forms.CheckBox()
        Me.chkNeedDOB13 = New System.Windows.Forms.CheckBox()
        Me.chkNeedSSN13 = New System.Windows.Forms.CheckBox()
        Me.chkNeedDOB14 = New System.Windows.Forms.CheckBox()
        Me.chkNeedSSN14 = New System.Windows.Forms.CheckBox()
        Me.chkNeedDOB15 = New System.Windows.Forms.CheckBox()
        Me.chkNeedSSN15 = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.chkSeeJudgments = New System.Windows.Forms.CheckBox()
        Me.chkSeeCollections = New System.Windows.Forms.CheckBox()
        Me.cmdCreateSpreadsheet = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.cmdPopQuickCollect = New System.Windows.Forms.Button()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar()
        Me.PanelM1 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.pnlWhichOne.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.PanelM1.SuspendLayout()
        Me.SuspendLayout()
        'lblSearch02
        Me.lblSearch02.BackColor = System.Drawing.Color.Transparent
        Me.lblSearch02.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearch02.Location = New System.Drawing.Point(19, 183)
        Me.lblSearch02.Name = "lblSearch02"
        Me.lblSearch02.Size = New System.Drawing.Size(167, 16)
        Me.lblSearch02.TabIndex = 195
        Me.lblSearch02.Text = "Search 02:"
        'lblSearch03
        Me.lblSearch03.BackColor = System.Drawing.Color.Transparent
        Me.lblSearch03.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearch03.Location = New System.Drawing.Point(19, 255)
        Me.lblSearch03.Name = "lblSearch03"
        Me.lblSearch03.Size = New System.Drawing.Size(167, 16)
        Me.lblSearch03.TabIndex = 194
        Me.lblSearch03.Text = "Search 03:"
        'lblSearch04
        Me.lblSearch04.BackColor = System.Drawing.Color.Transparent
        Me.lblSearch04.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearch04.Location = New System.Drawing.Point(19, 327)
        Me.lblSearch04.Name = "lblSearch04"
        Me.lblSearch04.Size = New System.Drawing.Size(167, 16)
        Me.lblSearch04.TabIndex = 193
        Me.lblSearch04.Text = "Search 04:"
        'lblSearch05
        Me.lblSearch05.BackColor = System.Drawing.Color.Transparent
        Me.lblSearch05.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearch05.Location = New System.Drawing.Point(19, 399)
        Me.lblSearch05.Name = "lblSearch05"
        Me.lblSearch05.Size = New System.Drawing.Size(167, 16)
        Me.lblSearch05.TabIndex = 192
        Me.lblSearch05.Text = "Search 05:"
        'lblSearch06
        Me.lblSearch06.BackColor = System.Drawing.Color.Transparent
        Me.lblSearch06.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearch06.Location = New System.Drawing.Point(19, 471)
        Me.lblSearch06.Name = "lblSearch06"
        Me.lblSearch06.Size = New System.Drawing.Size(167, 16)
        Me.lblSearch06.TabIndex = 191
        Me.lblSearch06.Text = "Search 06:"
        'lblSearch07
        Me.lblSearch07.BackColor = System.Drawing.Color.Transparent
        Me.lblSearch07.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearch07.Location = New System.Drawing.Point(19, 543)
        Me.lblSearch07.Name = "lblSearch07"
        Me.lblSearch07.Size = New System.Drawing.Size(167, 16)
        Me.lblSearch07.TabIndex = 190
        Me.lblSearch07.Text = "Search 07:"
        'lblSearch08
        Me.lblSearch08.BackColor = System.Drawing.Color.Transparent
        Me.lblSearch08.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearch08.Location = New System.Drawing.Point(19, 615)
        Me.lblSearch08.Name = "lblSearch08"
        Me.lblSearch08.Size = New System.Drawing.Size(167, 16)
        Me.lblSearch08.TabIndex = 189
        Me.lblSearch08.Text = "Search 08:"
        'lblSearch10
        Me.lblSearch10.BackColor = System.Drawing.Color.Transparent
        Me.lblSearch10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearch10.Location = New System.Drawing.Point(514, 183)
        Me.lblSearch10.Name = "lblSearch10"
        Me.lblSearch10.Size = New System.Drawing.Size(167, 16)
        Me.lblSearch10.TabIndex = 188
        Me.lblSearch10.Text = "Search 10:"
        'lblSearch12
        Me.lblSearch12.BackColor = System.Drawing.Color.Transparent
        Me.lblSearch12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearch12.Location = New System.Drawing.Point(514, 327)
        Me.lblSearch12.Name = "lblSearch12"
        Me.lblSearch12.Size = New System.Drawing.Size(167, 16)
        Me.lblSearch12.TabIndex = 187
        Me.lblSearch12.Text = "Search 12:"
        'lblSearch09
        Me.lblSearch09.BackColor = System.Drawing.Color.Transparent
        Me.lblSearch09.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearch09.Location = New System.Drawing.Point(514, 111)
        Me.lblSearch09.Name = "lblSearch09"
        Me.lblSearch09.Size = New System.Drawing.Size(167, 16)
        Me.lblSearch09.TabIndex = 186
        Me.lblSearch09.Text = "Search 09:"
        'lblSearch11
        Me.lblSearch11.BackColor = System.Drawing.Color.Transparent
        Me.lblSearch11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearch11.Location = New System.Drawing.Point(514, 255)
        Me.lblSearch11.Name = "lblSearch11"
        Me.lblSearch11.Size = New System.Drawing.Size(167, 16)
        Me.lblSearch11.TabIndex = 185
        Me.lblSearch11.Text = "Search 11:"
        'lblSearch13
        Me.lblSearch13.BackColor = System.Drawing.Color.Transparent
        Me.lblSearch13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearch13.Location = New System.Drawing.Point(514, 399)
        Me.lblSearch13.Name = "lblSearch13"
        Me.lblSearch13.Size = New System.Drawing.Size(167, 16)
        Me.lblSearch13.TabIndex = 184
        Me.lblSearch13.Text = "Search 13:"
        'lblSearch14
        Me.lblSearch14.BackColor = System.Drawing.Color.Transparent
        Me.lblSearch14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearch14.Location = New System.Drawing.Point(515, 471)
        Me.lblSearch14.Name = "lblSearch14"
        Me.lblSearch14.Size = New System.Drawing.Size(167, 16)
        Me.lblSearch14.TabIndex = 183
        Me.lblSearch14.Text = "Search 14:"
        'lblSearch15
        Me.lblSearch15.BackColor = System.Drawing.Color.Transparent
        Me.lblSearch15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearch15.Location = New System.Drawing.Point(514, 543)
        Me.lblSearch15.Name = "lblSearch15"
        Me.lblSearch15.Size = New System.Drawing.Size(167, 16)
        Me.lblSearch15.TabIndex = 182
        Me.lblSearch15.Text = "Search 15:"
        'lblSearch01
        Me.lblSearch01.BackColor = System.Drawing.Color.Transparent
        Me.lblSearch01.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearch01.Location = New System.Drawing.Point(19, 111)
        Me.lblSearch01.Name = "lblSearch01"
        Me.lblSearch01.Size = New System.Drawing.Size(167, 16)
        Me.lblSearch01.TabIndex = 181
        Me.lblSearch01.Text = "SkipTrace:"
        'lblDays05
        Me.lblDays05.BackColor = System.Drawing.SystemColors.Info
        Me.lblDays05.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDays05.Location = New System.Drawing.Point(427, 424)
        Me.lblDays05.Name = "lblDays05"
        Me.lblDays05.Size = New System.Drawing.Size(65, 17)
        Me.lblDays05.TabIndex = 180
        Me.lblDays05.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'lblNumberDue02
        Me.lblNumberDue02.BackColor = System.Drawing.SystemColors.Info
        Me.lblNumberDue02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNumberDue02.Location = New System.Drawing.Point(427, 224)
        Me.lblNumberDue02.Name = "lblNumberDue02"
        Me.lblNumberDue02.Size = New System.Drawing.Size(65, 17)
        Me.lblNumberDue02.TabIndex = 179
        Me.lblNumberDue02.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'lblNumberDue04
        Me.lblNumberDue04.BackColor = System.Drawing.SystemColors.Info
        Me.lblNumberDue04.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNumberDue04.Location = New System.Drawing.Point(427, 368)
        Me.lblNumberDue04.Name = "lblNumberDue04"
        Me.lblNumberDue04.Size = New System.Drawing.Size(65, 17)
        Me.lblNumberDue04.TabIndex = 178
        Me.lblNumberDue04.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'lblNumberDue08
        Me.lblNumberDue08.BackColor = System.Drawing.SystemColors.Info
        Me.lblNumberDue08.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNumberDue08.Location = New System.Drawing.Point(427, 656)
        Me.lblNumberDue08.Name = "lblNumberDue08"
        Me.lblNumberDue08.Size = New System.Drawing.Size(65, 17)
        Me.lblNumberDue08.TabIndex = 177
        Me.lblNumberDue08.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'lblNumberDue07
        Me.lblNumberDue07.BackColor = System.Drawing.SystemColors.Info
        Me.lblNumberDue07.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNumberDue07.Location = New System.Drawing.Point(427, 584)
        Me.lblNumberDue07.Name = "lblNumberDue07"
        Me.lblNumberDue07.Size = New System.Drawing.Size(65, 17)
        Me.lblNumberDue07.TabIndex = 176
        Me.lblNumberDue07.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'lblNumberDue06
        Me.lblNumberDue06.BackColor = System.Drawing.SystemColors.Info
        Me.lblNumberDue06.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNumberDue06.Location = New System.Drawing.Point(427, 512)
        Me.lblNumberDue06.Name = "lblNumberDue06"
        Me.lblNumberDue06.Size = New System.Drawing.Size(65, 17)
        Me.lblNumberDue06.TabIndex = 175
        Me.lblNumberDue06.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'lblNumberDue05
        Me.lblNumberDue05.BackColor = System.Drawing.SystemColors.Info
        Me.lblNumberDue05.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNumberDue05.Location = New System.Drawing.Point(427, 440)
        Me.lblNumberDue05.Name = "lblNumberDue05"
        Me.lblNumberDue05.Size = New System.Drawing.Size(65, 17)
        Me.lblNumberDue05.TabIndex = 174
        Me.lblNumberDue05.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'lblDays08
        Me.lblDays08.BackColor = System.Drawing.SystemColors.Info
        Me.lblDays08.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDays08.Location = New System.Drawing.Point(427, 640)
        Me.lblDays08.Name = "lblDays08"
        Me.lblDays08.Size = New System.Drawing.Size(65, 17)
        Me.lblDays08.TabIndex = 173
        Me.lblDays08.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'lblDays07
        Me.lblDays07.BackColor = System.Drawing.SystemColors.Info
        Me.lblDays07.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDays07.Location = New System.Drawing.Point(427, 568)
        Me.lblDays07.Name = "lblDays07"
        Me.lblDays07.Size = New System.Drawing.Size(65, 17)
        Me.lblDays07.TabIndex = 172
        Me.lblDays07.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'lblDays06
        Me.lblDays06.BackColor = System.Drawing.SystemColors.Info
        Me.lblDays06.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDays06.Location = New System.Drawing.Point(427, 496)
        Me.lblDays06.Name = "lblDays06"
        Me.lblDays06.Size = New System.Drawing.Size(65, 17)
        Me.lblDays06.TabIndex = 171
        Me.lblDays06.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'lblNumberDue01
        Me.lblNumberDue01.BackColor = System.Drawing.SystemColors.Info
        Me.lblNumberDue01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNumberDue01.Location = New System.Drawing.Point(427, 152)
        Me.lblNumberDue01.Name = "lblNumberDue01"
        Me.lblNumberDue01.Size = New System.Drawing.Size(65, 17)
        Me.lblNumberDue01.TabIndex = 170
        Me.lblNumberDue01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'lblNumberDue15
        Me.lblNumberDue15.BackColor = System.Drawing.SystemColors.Info
        Me.lblNumberDue15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNumberDue15.Location = New System.Drawing.Point(917, 584)
        Me.lblNumberDue15.Name = "lblNumberDue15"
        Me.lblNumberDue15.Size = New System.Drawing.Size(65, 17)
        Me.lblNumberDue15.TabIndex = 169
        Me.lblNumberDue15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'lblDays15
        Me.lblDays15.BackColor = System.Drawing.SystemColors.Info
        Me.lblDays15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDays15.Location = New System.Drawing.Point(917, 568)
        Me.lblDays15.Name = "lblDays15"
        Me.lblDays15.Size = New System.Drawing.Size(65, 17)
        Me.lblDays15.TabIndex = 168
        Me.lblDays15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'lblNumberDue14
        Me.lblNumberDue14.BackColor = System.Drawing.SystemColors.Info
        Me.lblNumberDue14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNumberDue14.Location = New System.Drawing.Point(917, 512)
        Me.lblNumberDue14.Name = "lblNumberDue14"
        Me.lblNumberDue14.Size = New System.Drawing.Size(65, 17)
        Me.lblNumberDue14.TabIndex = 167
        Me.lblNumberDue14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'lblDays14
        Me.lblDays14.BackColor = System.Drawing.SystemColors.Info
        Me.lblDays14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDays14.Location = New System.Drawing.Point(917, 496)
        Me.lblDays14.Name = "lblDays14"
        Me.lblDays14.Size = New System.Drawing.Size(65, 17)
        Me.lblDays14.TabIndex = 166
        Me.lblDays14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'lblNumberDue13
        Me.lblNumberDue13.BackColor = System.Drawing.SystemColors.Info
        Me.lblNumberDue13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNumberDue13.Location = New System.Drawing.Point(917, 440)
        Me.lblNumberDue13.Name = "lblNumberDue13"
        Me.lblNumberDue13.Size = New System.Drawing.Size(65, 17)
        Me.lblNumberDue13.TabIndex = 165
        Me.lblNumberDue13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'lblDays13
        Me.lblDays13.BackColor = System.Drawing.SystemColors.Info
        Me.lblDays13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDays13.Location = New System.Drawing.Point(917, 424)
        Me.lblDays13.Name = "lblDays13"
        Me.lblDays13.Size = New System.Drawing.Size(65, 17)
        Me.lblDays13.TabIndex = 164
        Me.lblDays13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'lblNumberDue12
        Me.lblNumberDue12.BackColor = System.Drawing.SystemColors.Info
        Me.lblNumberDue12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNumberDue12.Location = New System.Drawing.Point(917, 368)
        Me.lblNumberDue12.Name = "lblNumberDue12"
        Me.lblNumberDue12.Size = New System.Drawing.Size(65, 17)
        Me.lblNumberDue12.TabIndex = 163
        Me.lblNumberDue12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'lblDays12
        Me.lblDays12.BackColor = System.Drawing.SystemColors.Info
        Me.lblDays12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDays12.Location = New System.Drawing.Point(917, 352)
        Me.lblDays12.Name = "lblDays12"
        Me.lblDays12.Size = New System.Drawing.Size(65, 17)
        Me.lblDays12.TabIndex = 162
        Me.lblDays12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'lblNumberDue11
        Me.lblNumberDue11.BackColor = System.Drawing.SystemColors.Info
        Me.lblNumberDue11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNumberDue11.Location = New System.Drawing.Point(917, 296)
        Me.lblNumberDue11.Name = "lblNumberDue11"
        Me.lblNumberDue11.Size = New System.Drawing.Size(65, 17)
        Me.lblNumberDue11.TabIndex = 161
        Me.lblNumberDue11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'lblDays11
        Me.lblDays11.BackColor = System.Drawing.SystemColors.Info
        Me.lblDays11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDays11.Location = New System.Drawing.Point(917, 280)
        Me.lblDays11.Name = "lblDays11"
        Me.lblDays11.Size = New System.Drawing.Size(65, 17)
        Me.lblDays11.TabIndex = 160
        Me.lblDays11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'lblNumberDue10
        Me.lblNumberDue10.BackColor = System.Drawing.SystemColors.Info
        Me.lblNumberDue10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNumberDue10.Location = New System.Drawing.Point(917, 224)
        Me.lblNumberDue10.Name = "lblNumberDue10"
        Me.lblNumberDue10.Size = New System.Drawing.Size(65, 17)
        Me.lblNumberDue10.TabIndex = 159
        Me.lblNumberDue10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'lblDays10
        Me.lblDays10.BackColor = System.Drawing.SystemColors.Info
        Me.lblDays10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDays10.Location = New System.Drawing.Point(917, 208)
        Me.lblDays10.Name = "lblDays10"
        Me.lblDays10.Size = New System.Drawing.Size(65, 17)
        Me.lblDays10.TabIndex = 158
        Me.lblDays10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'lblNumberDue09
        Me.lblNumberDue09.BackColor = System.Drawing.SystemColors.Info
        Me.lblNumberDue09.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNumberDue09.Location = New System.Drawing.Point(917, 152)
        Me.lblNumberDue09.Name = "lblNumberDue09"
        Me.lblNumberDue09.Size = New System.Drawing.Size(65, 17)
        Me.lblNumberDue09.TabIndex = 157
        Me.lblNumberDue09.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'lblDays04
        Me.lblDays04.BackColor = System.Drawing.SystemColors.Info
        Me.lblDays04.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDays04.Location = New System.Drawing.Point(427, 352)
        Me.lblDays04.Name = "lblDays04"
        Me.lblDays04.Size = New System.Drawing.Size(65, 17)
        Me.lblDays04.TabIndex = 156
        Me.lblDays04.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'lblDays09
        Me.lblDays09.BackColor = System.Drawing.SystemColors.Info
        Me.lblDays09.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDays09.Location = New System.Drawing.Point(917, 136)
        Me.lblDays09.Name = "lblDays09"
        Me.lblDays09.Size = New System.Drawing.Size(65, 17)
        Me.lblDays09.TabIndex = 155
        Me.lblDays09.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'lblNumberDue03
        Me.lblNumberDue03.BackColor = System.Drawing.SystemColors.Info
        Me.lblNumberDue03.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNumberDue03.Location = New System.Drawing.Point(427, 296)
        Me.lblNumberDue03.Name = "lblNumberDue03"
        Me.lblNumberDue03.Size = New System.Drawing.Size(65, 17)
        Me.lblNumberDue03.TabIndex = 154
        Me.lblNumberDue03.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'lblDays02
        Me.lblDays02.BackColor = System.Drawing.SystemColors.Info
        Me.lblDays02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDays02.Location = New System.Drawing.Point(427, 208)
        Me.lblDays02.Name = "lblDays02"
        Me.lblDays02.Size = New System.Drawing.Size(65, 17)
        Me.lblDays02.TabIndex = 153
        Me.lblDays02.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'lblDays03
        Me.lblDays03.BackColor = System.Drawing.SystemColors.Info
        Me.lblDays03.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDays03.Location = New System.Drawing.Point(427, 280)
        Me.lblDays03.Name = "lblDays03"
        Me.lblDays03.Size = New System.Drawing.Size(65, 17)
        Me.lblDays03.TabIndex = 152
        Me.lblDays03.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'lblDays01
        Me.lblDays01.BackColor = System.Drawing.SystemColors.Info
        Me.lblDays01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDays01.Location = New System.Drawing.Point(427, 136)
        Me.lblDays01.Name = "lblDays01"
        Me.lblDays01.Size = New System.Drawing.Size(65, 17)
        Me.lblDays01.TabIndex = 151
        Me.lblDays01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'lstSearch_02
        Me.lstSearch_02.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstSearch_02.FormattingEnabled = True
        Me.lstSearch_02.ItemHeight = 14
        Me.lstSearch_02.Location = New System.Drawing.Point(19, 200)
        Me.lstSearch_02.Name = "lstSearch_02"
        Me.lstSearch_02.Size = New System.Drawing.Size(399, 32)
        Me.lstSearch_02.TabIndex = 150
        Me.lstSearch_02.TabStop = False
        'lstSearch_03
        Me.lstSearch_03.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstSearch_03.FormattingEnabled = True
        Me.lstSearch_03.ItemHeight = 14
        Me.lstSearch_03.Location = New System.Drawing.Point(19, 272)
        Me.lstSearch_03.Name = "lstSearch_03"
        Me.lstSearch_03.Size = New System.Drawing.Size(399, 32)
        Me.lstSearch_03.TabIndex = 149
        Me.lstSearch_03.TabStop = False
        'lstSearch_04
        Me.lstSearch_04.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstSearch_04.FormattingEnabled = True
        Me.lstSearch_04.ItemHeight = 14
        Me.lstSearch_04.Location = New System.Drawing.Point(19, 344)
        Me.lstSearch_04.Name = "lstSearch_04"
        Me.lstSearch_04.Size = New System.Drawing.Size(399, 32)
        Me.lstSearch_04.TabIndex = 148
        Me.lstSearch_04.TabStop = False
        'lstSearch_05
        Me.lstSearch_05.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstSearch_05.FormattingEnabled = True
        Me.lstSearch_05.ItemHeight = 14
        Me.lstSearch_05.Location = New System.Drawing.Point(19, 416)
        Me.lstSearch_05.Name = "lstSearch_05"
        Me.lstSearch_05.Size = New System.Drawing.Size(399, 32)
        Me.lstSearch_05.TabIndex = 147
        Me.lstSearch_05.TabStop = False
        'lstSearch_06
        Me.lstSearch_06.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstSearch_06.FormattingEnabled = True
        Me.lstSearch_06.ItemHeight = 14
        Me.lstSearch_06.Location = New System.Drawing.Point(19, 488)
        Me.lstSearch_06.Name = "lstSearch_06"
        Me.lstSearch_06.Size = New System.Drawing.Size(399, 32)
        Me.lstSearch_06.TabIndex = 146
        Me.lstSearch_06.TabStop = False
        'lstSearch_07
        Me.lstSearch_07.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstSearch_07.FormattingEnabled = True
        Me.lstSearch_07.ItemHeight = 14
        Me.lstSearch_07.Location = New System.Drawing.Point(19, 560)
        Me.lstSearch_07.Name = "lstSearch_07"
        Me.lstSearch_07.Size = New System.Drawing.Size(399, 32)
        Me.lstSearch_07.TabIndex = 145
        Me.lstSearch_07.TabStop = False
        'lstSearch_08
        Me.lstSearch_08.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstSearch_08.FormattingEnabled = True
        Me.lstSearch_08.ItemHeight = 14
        Me.lstSearch_08.Location = New System.Drawing.Point(19, 632)
        Me.lstSearch_08.Name = "lstSearch_08"
        Me.lstSearch_08.Size = New System.Drawing.Size(399, 32)
        Me.lstSearch_08.TabIndex = 144
        Me.lstSearch_08.TabStop = False
        'lstSearch_09
        Me.lstSearch_09.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstSearch_09.FormattingEnabled = True
        Me.lstSearch_09.ItemHeight = 14
        Me.lstSearch_09.Location = New System.Drawing.Point(514, 128)
        Me.lstSearch_09.Name = "lstSearch_09"
        Me.lstSearch_09.Size = New System.Drawing.Size(399, 32)
        Me.lstSearch_09.TabIndex = 143
        Me.lstSearch_09.TabStop = False
        'lstSearch_10
        Me.lstSearch_10.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstSearch_10.FormattingEnabled = True
        Me.lstSearch_10.ItemHeight = 14
        Me.lstSearch_10.Location = New System.Drawing.Point(514, 200)
        Me.lstSearch_10.Name = "lstSearch_10"
        Me.lstSearch_10.Size = New System.Drawing.Size(399, 32)
        Me.lstSearch_10.TabIndex = 142
        Me.lstSearch_10.TabStop = False
        'lstSearch_11
        Me.lstSearch_11.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstSearch_11.FormattingEnabled = True
        Me.lstSearch_11.ItemHeight = 14
        Me.lstSearch_11.Location = New System.Drawing.Point(514, 272)
        Me.lstSearch_11.Name = "lstSearch_11"
        Me.lstSearch_11.Size = New System.Drawing.Size(399, 32)
        Me.lstSearch_11.TabIndex = 141
        Me.lstSearch_11.TabStop = False
        'lstSearch_12
        Me.lstSearch_12.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstSearch_12.FormattingEnabled = True
        Me.lstSearch_12.ItemHeight = 14
        Me.lstSearch_12.Location = New System.Drawing.Point(514, 344)
        Me.lstSearch_12.Name = "lstSearch_12"
        Me.lstSearch_12.Size = New System.Drawing.Size(399, 32)
        Me.lstSearch_12.TabIndex = 140
        Me.lstSearch_12.TabStop = False
        'lstSearch_15
        Me.lstSearch_15.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstSearch_15.FormattingEnabled = True
        Me.lstSearch_15.ItemHeight = 14
        Me.lstSearch_15.Location = New System.Drawing.Point(514, 560)
        Me.lstSearch_15.Name = "lstSearch_15"
        Me.lstSearch_15.Size = New System.Drawing.Size(399, 32)
        Me.lstSearch_15.TabIndex = 139
        Me.lstSearch_15.TabStop = False
        'lstSearch_14
        Me.lstSearch_14.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstSearch_14.FormattingEnabled = True
        Me.lstSearch_14.ItemHeight = 14
        Me.lstSearch_14.Location = New System.Drawing.Point(514, 488)
        Me.lstSearch_14.Name = "lstSearch_14"
        Me.lstSearch_14.Size = New System.Drawing.Size(399, 32)
        Me.lstSearch_14.TabIndex = 138
        Me.lstSearch_14.TabStop = False
        'lstSearch_13
        Me.lstSearch_13.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstSearch_13.FormattingEnabled = True
        Me.lstSearch_13.ItemHeight = 14
        Me.lstSearch_13.Location = New System.Drawing.Point(514, 416)
        Me.lstSearch_13.Name = "lstSearch_13"
        Me.lstSearch_13.Size = New System.Drawing.Size(399, 32)
        Me.lstSearch_13.TabIndex = 137
        Me.lstSearch_13.TabStop = False
        'lstSearch_01
        Me.lstSearch_01.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstSearch_01.FormattingEnabled = True
        Me.lstSearch_01.ItemHeight = 14
        Me.lstSearch_01.Location = New System.Drawing.Point(19, 128)
        Me.lstSearch_01.Name = "lstSearch_01"
        Me.lstSearch_01.Size = New System.Drawing.Size(399, 32)
        Me.lstSearch_01.TabIndex = 136
        Me.lstSearch_01.TabStop = False
        'cmdClose
        Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClose.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClose.Location = New System.Drawing.Point(878, 15)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClose.Size = New System.Drawing.Size(123, 49)
        Me.cmdClose.TabIndex = 128
        Me.cmdClose.Text = "Close"
        Me.cmdClose.UseVisualStyleBackColor = False
        'lblWIPHeader
        Me.lblWIPHeader.AutoSize = True
        Me.lblWIPHeader.BackColor = System.Drawing.Color.Transparent
        Me.lblWIPHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblWIPHeader.Font = New System.Drawing.Font("Arial", 21.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWIPHeader.ForeColor = System.Drawing.Color.Red
        Me.lblWIPHeader.Location = New System.Drawing.Point(448, 9)
        Me.lblWIPHeader.Name = "lblWIPHeader"
        Me.lblWIPHeader.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblWIPHeader.Size = New System.Drawing.Size(251, 33)
        Me.lblWIPHeader.TabIndex = 129
        Me.lblWIPHeader.Text = "Needed Searches"
        Me.lblWIPHeader.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Line6
        Me.Line6.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line6.Location = New System.Drawing.Point(499, 622)
        Me.Line6.Name = "Line6"
        Me.Line6.Size = New System.Drawing.Size(493, 3)
        Me.Line6.TabIndex = 130
        'Line5
        Me.Line5.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line5.Location = New System.Drawing.Point(989, 96)
        Me.Line5.Name = "Line5"
        Me.Line5.Size = New System.Drawing.Size(3, 528)
        Me.Line5.TabIndex = 131
        'Line4
        Me.Line4.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line4.Location = New System.Drawing.Point(10, 96)
        Me.Line4.Name = "Line4"
        Me.Line4.Size = New System.Drawing.Size(980, 3)
        Me.Line4.TabIndex = 132
        'Line3
        Me.Line3.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line3.Location = New System.Drawing.Point(10, 96)
        Me.Line3.Name = "Line3"
        Me.Line3.Size = New System.Drawing.Size(3, 598)
        Me.Line3.TabIndex = 133
        'Line2
        Me.Line2.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line2.Location = New System.Drawing.Point(10, 694)
        Me.Line2.Name = "Line2"
        Me.Line2.Size = New System.Drawing.Size(491, 3)
        Me.Line2.TabIndex = 134
        'Line1
        Me.Line1.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line1.Location = New System.Drawing.Point(499, 96)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(3, 601)
        Me.Line1.TabIndex = 135
        'Panel2
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.ProgressBar1)
        Me.Panel2.Controls.Add(Me.Label57)
        Me.Panel2.Location = New System.Drawing.Point(311, 326)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(382, 80)
        Me.Panel2.TabIndex = 1529
        Me.Panel2.Visible = False
        'ProgressBar1
        Me.ProgressBar1.Location = New System.Drawing.Point(3, 41)
        Me.ProgressBar1.MarqueeAnimationSpeed = 1
        Me.ProgressBar1.Maximum = 50
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(370, 23)
        Me.ProgressBar1.Step = 1
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 79
        'Label57
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(3, 17)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(370, 18)
        Me.Label57.TabIndex = 78
        Me.Label57.Text = "Loading . . .  Please be patient . . ."
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'chkSeeIndy
        Me.chkSeeIndy.AutoSize = True
        Me.chkSeeIndy.BackColor = System.Drawing.Color.Transparent
        Me.chkSeeIndy.Enabled = False
        Me.chkSeeIndy.Location = New System.Drawing.Point(85, 44)
        Me.chkSeeIndy.Name = "chkSeeIndy"
        Me.chkSeeIndy.Size = New System.Drawing.Size(157, 17)
        Me.chkSeeIndy.TabIndex = 1541
        Me.chkSeeIndy.Text = "See Independent Collectors"
        Me.chkSeeIndy.UseVisualStyleBackColor = False
        Me.chkSeeIndy.Visible = False
        'chkDefault
        Me.chkDefault.AutoSize = True
        Me.chkDefault.BackColor = System.Drawing.Color.Transparent
        Me.chkDefault.Enabled = False
        Me.chkDefault.Location = New System.Drawing.Point(85, 4)
        Me.chkDefault.Name = "chkDefault"
        Me.chkDefault.Size = New System.Drawing.Size(162, 17)
        Me.chkDefault.TabIndex = 1540
        Me.chkDefault.Text = "Set 'See all Users' as Default"
        Me.chkDefault.UseVisualStyleBackColor = False
        Me.chkDefault.Visible = False
        'cmdReset
        Me.cmdReset.BackColor = System.Drawing.SystemColors.Control
        Me.cmdReset.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdReset.Enabled = False
        Me.cmdReset.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdReset.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdReset.Location = New System.Drawing.Point(10, 18)
        Me.cmdReset.Name = "cmdReset"
        Me.cmdReset.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdReset.Size = New System.Drawing.Size(70, 28)
        Me.cmdReset.TabIndex = 1539
        Me.cmdReset.Text = "Refresh"
        Me.cmdReset.UseVisualStyleBackColor = True
        'chkAdmin
        Me.chkAdmin.AutoSize = True
        Me.chkAdmin.BackColor = System.Drawing.Color.Transparent
        Me.chkAdmin.Enabled = False
        Me.chkAdmin.Location = New System.Drawing.Point(85, 24)
        Me.chkAdmin.Name = "chkAdmin"
        Me.chkAdmin.Size = New System.Drawing.Size(88, 17)
        Me.chkAdmin.TabIndex = 1538
        Me.chkAdmin.Text = "See all Users"
        Me.chkAdmin.UseVisualStyleBackColor = False
        Me.chkAdmin.Visible = False
        'Panel1
        Me.Panel1.BackColor = System.Drawing.Color.Cyan
        Me.Panel1.Controls.Add(Me.LinkLabel3)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.lstDB)
        Me.Panel1.Location = New System.Drawing.Point(304, 267)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(400, 159)
        Me.Panel1.TabIndex = 1542
        Me.Panel1.Visible = False
        'LinkLabel3
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel3.Location = New System.Drawing.Point(334, 11)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(50, 16)
        Me.LinkLabel3.TabIndex = 185
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "Cancel"
        'Label1
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 37)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(384, 31)
        Me.Label1.TabIndex = 182
        Me.Label1.Text = "Select which database you want to look at:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lstDB
        Me.lstDB.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstDB.FormattingEnabled = True
        Me.lstDB.ItemHeight = 14
        Me.lstDB.Location = New System.Drawing.Point(31, 73)
        Me.lstDB.Name = "lstDB"
        Me.lstDB.Size = New System.Drawing.Size(338, 60)
        Me.lstDB.TabIndex = 137
        Me.lstDB.TabStop = False
        'lstEnlarge
        Me.lstEnlarge.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstEnlarge.FormattingEnabled = True
        Me.lstEnlarge.ItemHeight = 18
        Me.lstEnlarge.Location = New System.Drawing.Point(10, 90)
        Me.lstEnlarge.Name = "lstEnlarge"
        Me.lstEnlarge.Size = New System.Drawing.Size(646, 472)
        Me.lstEnlarge.TabIndex = 1545
        Me.lstEnlarge.TabStop = False
        'cmdEnlarge1
        Me.cmdEnlarge1.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEnlarge1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEnlarge1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEnlarge1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEnlarge1.Location = New System.Drawing.Point(427, 111)
        Me.cmdEnlarge1.Name = "cmdEnlarge1"
        Me.cmdEnlarge1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEnlarge1.Size = New System.Drawing.Size(65, 23)
        Me.cmdEnlarge1.TabIndex = 1559
        Me.cmdEnlarge1.Text = "Enlarge"
        Me.cmdEnlarge1.UseVisualStyleBackColor = False
        'cmdEnlarge2
        Me.cmdEnlarge2.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEnlarge2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEnlarge2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEnlarge2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEnlarge2.Location = New System.Drawing.Point(427, 183)
        Me.cmdEnlarge2.Name = "cmdEnlarge2"
        Me.cmdEnlarge2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEnlarge2.Size = New System.Drawing.Size(65, 23)
        Me.cmdEnlarge2.TabIndex = 1560
        Me.cmdEnlarge2.Text = "Enlarge"
        Me.cmdEnlarge2.UseVisualStyleBackColor = False
        'cmdEnlarge3
        Me.cmdEnlarge3.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEnlarge3.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEnlarge3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEnlarge3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEnlarge3.Location = New System.Drawing.Point(427, 255)
        Me.cmdEnlarge3.Name = "cmdEnlarge3"
        Me.cmdEnlarge3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEnlarge3.Size = New System.Drawing.Size(65, 23)
        Me.cmdEnlarge3.TabIndex = 1561
        Me.cmdEnlarge3.Text = "Enlarge"
        Me.cmdEnlarge3.UseVisualStyleBackColor = False
        'cmdEnlarge9
        Me.cmdEnlarge9.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEnlarge9.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEnlarge9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEnlarge9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEnlarge9.Location = New System.Drawing.Point(917, 111)
        Me.cmdEnlarge9.Name = "cmdEnlarge9"
        Me.cmdEnlarge9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEnlarge9.Size = New System.Drawing.Size(65, 23)
        Me.cmdEnlarge9.TabIndex = 1562
        Me.cmdEnlarge9.Text = "Enlarge"
        Me.cmdEnlarge9.UseVisualStyleBackColor = False
        'cmdEnlarge10
        Me.cmdEnlarge10.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEnlarge10.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEnlarge10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEnlarge10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEnlarge10.Location = New System.Drawing.Point(917, 183)
        Me.cmdEnlarge10.Name = "cmdEnlarge10"
        Me.cmdEnlarge10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEnlarge10.Size = New System.Drawing.Size(65, 23)
        Me.cmdEnlarge10.TabIndex = 1563
        Me.cmdEnlarge10.Text = "Enlarge"
        Me.cmdEnlarge10.UseVisualStyleBackColor = False
        'cmdEnlarge11
        Me.cmdEnlarge11.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEnlarge11.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEnlarge11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEnlarge11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEnlarge11.Location = New System.Drawing.Point(917, 255)
        Me.cmdEnlarge11.Name = "cmdEnlarge11"
        Me.cmdEnlarge11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEnlarge11.Size = New System.Drawing.Size(65, 23)
        Me.cmdEnlarge11.TabIndex = 1564
        Me.cmdEnlarge11.Text = "Enlarge"
        Me.cmdEnlarge11.UseVisualStyleBackColor = False
        'cmdEnlarge12
        Me.cmdEnlarge12.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEnlarge12.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEnlarge12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEnlarge12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEnlarge12.Location = New System.Drawing.Point(917, 327)
        Me.cmdEnlarge12.Name = "cmdEnlarge12"
        Me.cmdEnlarge12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEnlarge12.Size = New System.Drawing.Size(65, 23)
        Me.cmdEnlarge12.TabIndex = 1565
        Me.cmdEnlarge12.Text = "Enlarge"
        Me.cmdEnlarge12.UseVisualStyleBackColor = False
        'cmdEnlarge13
        Me.cmdEnlarge13.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEnlarge13.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEnlarge13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEnlarge13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEnlarge13.Location = New System.Drawing.Point(917, 399)
        Me.cmdEnlarge13.Name = "cmdEnlarge13"
        Me.cmdEnlarge13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEnlarge13.Size = New System.Drawing.Size(65, 23)
        Me.cmdEnlarge13.TabIndex = 1566
        Me.cmdEnlarge13.Text = "Enlarge"
        Me.cmdEnlarge13.UseVisualStyleBackColor = False
        'cmdEnlarge14
        Me.cmdEnlarge14.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEnlarge14.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEnlarge14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEnlarge14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEnlarge14.Location = New System.Drawing.Point(917, 471)
        Me.cmdEnlarge14.Name = "cmdEnlarge14"
        Me.cmdEnlarge14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEnlarge14.Size = New System.Drawing.Size(65, 23)
        Me.cmdEnlarge14.TabIndex = 1567
        Me.cmdEnlarge14.Text = "Enlarge"
        Me.cmdEnlarge14.UseVisualStyleBackColor = False
        'cmdEnlarge15
        Me.cmdEnlarge15.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEnlarge15.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEnlarge15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEnlarge15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEnlarge15.Location = New System.Drawing.Point(917, 543)
        Me.cmdEnlarge15.Name = "cmdEnlarge15"
        Me.cmdEnlarge15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEnlarge15.Size = New System.Drawing.Size(65, 23)
        Me.cmdEnlarge15.TabIndex = 1568
        Me.cmdEnlarge15.Text = "Enlarge"
        Me.cmdEnlarge15.UseVisualStyleBackColor = False
        'cmdEnlarge8
        Me.cmdEnlarge8.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEnlarge8.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEnlarge8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEnlarge8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEnlarge8.Location = New System.Drawing.Point(427, 615)
        Me.cmdEnlarge8.Name = "cmdEnlarge8"
        Me.cmdEnlarge8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEnlarge8.Size = New System.Drawing.Size(65, 23)
        Me.cmdEnlarge8.TabIndex = 1569
        Me.cmdEnlarge8.Text = "Enlarge"
        Me.cmdEnlarge8.UseVisualStyleBackColor = False
        'cmdEnlarge7
        Me.cmdEnlarge7.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEnlarge7.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEnlarge7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEnlarge7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEnlarge7.Location = New System.Drawing.Point(427, 543)
        Me.cmdEnlarge7.Name = "cmdEnlarge7"
        Me.cmdEnlarge7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEnlarge7.Size = New System.Drawing.Size(65, 23)
        Me.cmdEnlarge7.TabIndex = 1570
        Me.cmdEnlarge7.Text = "Enlarge"
        Me.cmdEnlarge7.UseVisualStyleBackColor = False
        'cmdEnlarge6
        Me.cmdEnlarge6.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEnlarge6.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEnlarge6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEnlarge6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEnlarge6.Location = New System.Drawing.Point(427, 471)
        Me.cmdEnlarge6.Name = "cmdEnlarge6"
        Me.cmdEnlarge6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEnlarge6.Size = New System.Drawing.Size(65, 23)
        Me.cmdEnlarge6.TabIndex = 1571
        Me.cmdEnlarge6.Text = "Enlarge"
        Me.cmdEnlarge6.UseVisualStyleBackColor = False
        'cmdEnlarge5
        Me.cmdEnlarge5.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEnlarge5.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEnlarge5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEnlarge5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEnlarge5.Location = New System.Drawing.Point(427, 399)
        Me.cmdEnlarge5.Name = "cmdEnlarge5"
        Me.cmdEnlarge5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEnlarge5.Size = New System.Drawing.Size(65, 23)
        Me.cmdEnlarge5.TabIndex = 1572
        Me.cmdEnlarge5.Text = "Enlarge"
        Me.cmdEnlarge5.UseVisualStyleBackColor = False
        'cmdEnlarge4
        Me.cmdEnlarge4.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEnlarge4.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEnlarge4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEnlarge4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEnlarge4.Location = New System.Drawing.Point(427, 327)
        Me.cmdEnlarge4.Name = "cmdEnlarge4"
        Me.cmdEnlarge4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEnlarge4.Size = New System.Drawing.Size(65, 23)
        Me.cmdEnlarge4.TabIndex = 1573
        Me.cmdEnlarge4.Text = "Enlarge"
        Me.cmdEnlarge4.UseVisualStyleBackColor = False
        'cmdNotEnlarged
        Me.cmdNotEnlarged.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNotEnlarged.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdNotEnlarged.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNotEnlarged.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdNotEnlarged.Location = New System.Drawing.Point(579, 17)
        Me.cmdNotEnlarged.Name = "cmdNotEnlarged"
        Me.cmdNotEnlarged.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdNotEnlarged.Size = New System.Drawing.Size(77, 38)
        Me.cmdNotEnlarged.TabIndex = 1574
        Me.cmdNotEnlarged.Text = "Close"
        Me.cmdNotEnlarged.UseVisualStyleBackColor = False
        'pnlWhichOne
        Me.pnlWhichOne.BackColor = System.Drawing.Color.Cyan
        Me.pnlWhichOne.Controls.Add(Me.LinkLabel2)
        Me.pnlWhichOne.Controls.Add(Me.Label402)
        Me.pnlWhichOne.Controls.Add(Me.lstDebtorMainList)
        Me.pnlWhichOne.Location = New System.Drawing.Point(261, 238)
        Me.pnlWhichOne.Name = "pnlWhichOne"
        Me.pnlWhichOne.Size = New System.Drawing.Size(484, 259)
        Me.pnlWhichOne.TabIndex = 1716
        Me.pnlWhichOne.Visible = False
        'LinkLabel2
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel2.Location = New System.Drawing.Point(420, 5)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(49, 20)
        Me.LinkLabel2.TabIndex = 655
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Close"
        'Label402
        Me.Label402.BackColor = System.Drawing.Color.Transparent
        Me.Label402.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label402.Location = New System.Drawing.Point(83, 17)
        Me.Label402.Name = "Label402"
        Me.Label402.Size = New System.Drawing.Size(317, 31)
        Me.Label402.TabIndex = 182
        Me.Label402.Text = "Where do you want to go?"
        Me.Label402.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'lstDebtorMainList
        Me.lstDebtorMainList.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstDebtorMainList.FormattingEnabled = True
        Me.lstDebtorMainList.ItemHeight = 14
        Me.lstDebtorMainList.Location = New System.Drawing.Point(29, 53)
        Me.lstDebtorMainList.Name = "lstDebtorMainList"
        Me.lstDebtorMainList.Size = New System.Drawing.Size(425, 158)
        Me.lstDebtorMainList.TabIndex = 137
        Me.lstDebtorMainList.TabStop = False
        'lstWhoAssigned
        Me.lstWhoAssigned.BackColor = System.Drawing.SystemColors.Window
        Me.lstWhoAssigned.Enabled = False
        Me.lstWhoAssigned.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstWhoAssigned.FormattingEnabled = True
        Me.lstWhoAssigned.Location = New System.Drawing.Point(85, 66)
        Me.lstWhoAssigned.MaxDropDownItems = 20
        Me.lstWhoAssigned.Name = "lstWhoAssigned"
        Me.lstWhoAssigned.Size = New System.Drawing.Size(150, 24)
        Me.lstWhoAssigned.Sorted = True
        Me.lstWhoAssigned.TabIndex = 1717
        Me.lstWhoAssigned.TabStop = False
        Me.lstWhoAssigned.Visible = False
        'Label15
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(10, 71)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(63, 14)
        Me.Label15.TabIndex = 1718
        Me.Label15.Text = "Select User"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label15.Visible = False
        'chkNeedSSN1
        Me.chkNeedSSN1.AutoSize = True
        Me.chkNeedSSN1.BackColor = System.Drawing.Color.Transparent
        Me.chkNeedSSN1.Location = New System.Drawing.Point(207, 107)
        Me.chkNeedSSN1.Margin = New System.Windows.Forms.Padding(2)
        Me.chkNeedSSN1.Name = "chkNeedSSN1"
        Me.chkNeedSSN1.Size = New System.Drawing.Size(88, 17)
        Me.chkNeedSSN1.TabIndex = 1719
        Me.chkNeedSSN1.Text = "Require SSN"
        Me.chkNeedSSN1.UseVisualStyleBackColor = False
        'chkNeedDOB1
        Me.chkNeedDOB1.AutoSize = True
        Me.chkNeedDOB1.BackColor = System.Drawing.Color.Transparent
        Me.chkNeedDOB1.Location = New System.Drawing.Point(316, 107)
        Me.chkNeedDOB1.Margin = New System.Windows.Forms.Padding(2)
        Me.chkNeedDOB1.Name = "chkNeedDOB1"
        Me.chkNeedDOB1.Size = New System.Drawing.Size(89, 17)
        Me.chkNeedDOB1.TabIndex = 1720
        Me.chkNeedDOB1.Text = "Require DOB"
        Me.chkNeedDOB1.UseVisualStyleBackColor = False
        'chkNeedDOB2
        Me.chkNeedDOB2.AutoSize = True
        Me.chkNeedDOB2.BackColor = System.Drawing.Color.Transparent
        Me.chkNeedDOB2.Location = New System.Drawing.Point(316, 179)
        Me.chkNeedDOB2.Margin = New System.Windows.Forms.Padding(2)
        Me.chkNeedDOB2.Name = "chkNeedDOB2"
        Me.chkNeedDOB2.Size = New System.Drawing.Size(89, 17)
        Me.chkNeedDOB2.TabIndex = 1722
        Me.chkNeedDOB2.Text = "Require DOB"
        Me.chkNeedDOB2.UseVisualStyleBackColor = False
        'chkNeedSSN2
        Me.chkNeedSSN2.AutoSize = True
        Me.chkNeedSSN2.BackColor = System.Drawing.Color.Transparent
        Me.chkNeedSSN2.Location = New System.Drawing.Point(207, 179)
        Me.chkNeedSSN2.Margin = New System.Windows.Forms.Padding(2)
        Me.chkNeedSSN2.Name = "chkNeedSSN2"
        Me.chkNeedSSN2.Size = New System.Drawing.Size(88, 17)
        Me.chkNeedSSN2.TabIndex = 1721
        Me.chkNeedSSN2.Text = "Require SSN"
        Me.chkNeedSSN2.UseVisualStyleBackColor = False
        'chkNeedDOB3
        Me.chkNeedDOB3.AutoSize = True
        Me.chkNeedDOB3.BackColor = System.Drawing.Color.Transparent
        Me.chkNeedDOB3.Location = New System.Drawing.Point(316, 251)
        Me.chkNeedDOB3.Margin = New System.Windows.Forms.Padding(2)
        Me.chkNeedDOB3.Name = "chkNeedDOB3"
        Me.chkNeedDOB3.Size = New System.Drawing.Size(89, 17)
        Me.chkNeedDOB3.TabIndex = 1724
        Me.chkNeedDOB3.Text = "Require DOB"
        Me.chkNeedDOB3.UseVisualStyleBackColor = False
        'chkNeedSSN3
        Me.chkNeedSSN3.AutoSize = True
        Me.chkNeedSSN3.BackColor = System.Drawing.Color.Transparent
        Me.chkNeedSSN3.Location = New System.Drawing.Point(207, 251)
        Me.chkNeedSSN3.Margin = New System.Windows.Forms.Padding(2)
        Me.chkNeedSSN3.Name = "chkNeedSSN3"
        Me.chkNeedSSN3.Size = New System.Drawing.Size(88, 17)
        Me.chkNeedSSN3.TabIndex = 1723
        Me.chkNeedSSN3.Text = "Require SSN"
        Me.chkNeedSSN3.UseVisualStyleBackColor = False
        'chkNeedDOB4
        Me.chkNeedDOB4.AutoSize = True
        Me.chkNeedDOB4.BackColor = System.Drawing.Color.Transparent
        Me.chkNeedDOB4.Location = New System.Drawing.Point(316, 323)
        Me.chkNeedDOB4.Margin = New System.Windows.Forms.Padding(2)
        Me.chkNeedDOB4.Name = "chkNeedDOB4"
        Me.chkNeedDOB4.Size = New System.Drawing.Size(89, 17)
        Me.chkNeedDOB4.TabIndex = 1726
        Me.chkNeedDOB4.Text = "Require DOB"
        Me.chkNeedDOB4.UseVisualStyleBackColor = False
        'chkNeedSSN4
        Me.chkNeedSSN4.AutoSize = True
        Me.chkNeedSSN4.BackColor = System.Drawing.Color.Transparent
        Me.chkNeedSSN4.Location = New System.Drawing.Point(207, 323)
        Me.chkNeedSSN4.Margin = New System.Windows.Forms.Padding(2)
        Me.chkNeedSSN4.Name = "chkNeedSSN4"
        Me.chkNeedSSN4.Size = New System.Drawing.Size(88, 17)
        Me.chkNeedSSN4.TabIndex = 1725
        Me.chkNeedSSN4.Text = "Require SSN"
        Me.chkNeedSSN4.UseVisualStyleBackColor = False
        'chkNeedDOB5
        Me.chkNeedDOB5.AutoSize = True
        Me.chkNeedDOB5.BackColor = System.Drawing.Color.Transparent
        Me.chkNeedDOB5.Location = New System.Drawing.Point(316, 395)
        Me.chkNeedDOB5.Margin = New System.Windows.Forms.Padding(2)
        Me.chkNeedDOB5.Name = "chkNeedDOB5"
        Me.chkNeedDOB5.Size = New System.Drawing.Size(89, 17)
        Me.chkNeedDOB5.TabIndex = 1728
        Me.chkNeedDOB5.Text = "Require DOB"
        Me.chkNeedDOB5.UseVisualStyleBackColor = False
        'chkNeedSSN5
        Me.chkNeedSSN5.AutoSize = True
        Me.chkNeedSSN5.BackColor = System.Drawing.Color.Transparent
        Me.chkNeedSSN5.Location = New System.Drawing.Point(207, 395)
        Me.chkNeedSSN5.Margin = New System.Windows.Forms.Padding(2)
        Me.chkNeedSSN5.Name = "chkNeedSSN5"
        Me.chkNeedSSN5.Size = New System.Drawing.Size(88, 17)
        Me.chkNeedSSN5.TabIndex = 1727
        Me.chkNeedSSN5.Text = "Require SSN"
        Me.chkNeedSSN5.UseVisualStyleBackColor = False
        'chkNeedDOB6
        Me.chkNeedDOB6.AutoSize = True
        Me.chkNeedDOB6.BackColor = System.Drawing.Color.Transparent
        Me.chkNeedDOB6.Location = New System.Drawing.Point(316, 467)
        Me.chkNeedDOB6.Margin = New System.Windows.Forms.Padding(2)
        Me.chkNeedDOB6.Name = "chkNeedDOB6"
        Me.chkNeedDOB6.Size = New System.Drawing.Size(89, 17)
        Me.chkNeedDOB6.TabIndex = 1730
        Me.chkNeedDOB6.Text = "Require DOB"
        Me.chkNeedDOB6.UseVisualStyleBackColor = False
        'chkNeedSSN6
        Me.chkNeedSSN6.AutoSize = True
        Me.chkNeedSSN6.BackColor = System.Drawing.Color.Transparent
        Me.chkNeedSSN6.Location = New System.Drawing.Point(207, 467)
        Me.chkNeedSSN6.Margin = New System.Windows.Forms.Padding(2)
        Me.chkNeedSSN6.Name = "chkNeedSSN6"
        Me.chkNeedSSN6.Size = New System.Drawing.Size(88, 17)
        Me.chkNeedSSN6.TabIndex = 1729
        Me.chkNeedSSN6.Text = "Require SSN"
        Me.chkNeedSSN6.UseVisualStyleBackColor = False
        'chkNeedDOB7
        Me.chkNeedDOB7.AutoSize = True
        Me.chkNeedDOB7.BackColor = System.Drawing.Color.Transparent
        Me.chkNeedDOB7.Location = New System.Drawing.Point(316, 539)
        Me.chkNeedDOB7.Margin = New System.Windows.Forms.Padding(2)
        Me.chkNeedDOB7.Name = "chkNeedDOB7"
        Me.chkNeedDOB7.Size = New System.Drawing.Size(89, 17)
        Me.chkNeedDOB7.TabIndex = 1732
        Me.chkNeedDOB7.Text = "Require DOB"
        Me.chkNeedDOB7.UseVisualStyleBackColor = False
        'chkNeedSSN7
        Me.chkNeedSSN7.AutoSize = True
        Me.chkNeedSSN7.BackColor = System.Drawing.Color.Transparent
        Me.chkNeedSSN7.Location = New System.Drawing.Point(207, 539)
        Me.chkNeedSSN7.Margin = New System.Windows.Forms.Padding(2)
        Me.chkNeedSSN7.Name = "chkNeedSSN7"
        Me.chkNeedSSN7.Size = New System.Drawing.Size(88, 17)
        Me.chkNeedSSN7.TabIndex = 1731
        Me.chkNeedSSN7.Text = "Require SSN"
        Me.chkNeedSSN7.UseVisualStyleBackColor = False
        'chkNeedDOB8
        Me.chkNeedDOB8.AutoSize = True
        Me.chkNeedDOB8.BackColor = System.Drawing.Color.Transparent
        Me.chkNeedDOB8.Location = New System.Drawing.Point(316, 611)
        Me.chkNeedDOB8.Margin = New System.Windows.Forms.Padding(2)
        Me.chkNeedDOB8.Name = "chkNeedDOB8"
        Me.chkNeedDOB8.Size = New System.Drawing.Size(89, 17)
        Me.chkNeedDOB8.TabIndex = 1734
        Me.chkNeedDOB8.Text = "Require DOB"
        Me.chkNeedDOB8.UseVisualStyleBackColor = False
        'chkNeedSSN8
        Me.chkNeedSSN8.AutoSize = True
        Me.chkNeedSSN8.BackColor = System.Drawing.Color.Transparent
        Me.chkNeedSSN8.Location = New System.Drawing.Point(207, 611)
        Me.chkNeedSSN8.Margin = New System.Windows.Forms.Padding(2)
        Me.chkNeedSSN8.Name = "chkNeedSSN8"
        Me.chkNeedSSN8.Size = New System.Drawing.Size(88, 17)
        Me.chkNeedSSN8.TabIndex = 1733
        Me.chkNeedSSN8.Text = "Require SSN"
        Me.chkNeedSSN8.UseVisualStyleBackColor = False
        'chkNeedDOB9
        Me.chkNeedDOB9.AutoSize = True
        Me.chkNeedDOB9.BackColor = System.Drawing.Color.Transparent
        Me.chkNeedDOB9.Location = New System.Drawing.Point(810, 107)
        Me.chkNeedDOB9.Margin = New System.Windows.Forms.Padding(2)
        Me.chkNeedDOB9.Name = "chkNeedDOB9"
        Me.chkNeedDOB9.Size = New System.Drawing.Size(89, 17)
        Me.chkNeedDOB9.TabIndex = 1736
        Me.chkNeedDOB9.Text = "Require DOB"
        Me.chkNeedDOB9.UseVisualStyleBackColor = False
        'chkNeedSSN9
        Me.chkNeedSSN9.AutoSize = True
        Me.chkNeedSSN9.BackColor = System.Drawing.Color.Transparent
        Me.chkNeedSSN9.Location = New System.Drawing.Point(702, 107)
        Me.chkNeedSSN9.Margin = New System.Windows.Forms.Padding(2)
        Me.chkNeedSSN9.Name = "chkNeedSSN9"
        Me.chkNeedSSN9.Size = New System.Drawing.Size(88, 17)
        Me.chkNeedSSN9.TabIndex = 1735
        Me.chkNeedSSN9.Text = "Require SSN"
        Me.chkNeedSSN9.UseVisualStyleBackColor = False
        'chkNeedDOB10
        Me.chkNeedDOB10.AutoSize = True
        Me.chkNeedDOB10.BackColor = System.Drawing.Color.Transparent
        Me.chkNeedDOB10.Location = New System.Drawing.Point(810, 179)
        Me.chkNeedDOB10.Margin = New System.Windows.Forms.Padding(2)
        Me.chkNeedDOB10.Name = "chkNeedDOB10"
        Me.chkNeedDOB10.Size = New System.Drawing.Size(89, 17)
        Me.chkNeedDOB10.TabIndex = 1738
        Me.chkNeedDOB10.Text = "Require DOB"
        Me.chkNeedDOB10.UseVisualStyleBackColor = False
        'chkNeedSSN10
        Me.chkNeedSSN10.AutoSize = True
        Me.chkNeedSSN10.BackColor = System.Drawing.Color.Transparent
        Me.chkNeedSSN10.Location = New System.Drawing.Point(702, 179)
        Me.chkNeedSSN10.Margin = New System.Windows.Forms.Padding(2)
        Me.chkNeedSSN10.Name = "chkNeedSSN10"
        Me.chkNeedSSN10.Size = New System.Drawing.Size(88, 17)
        Me.chkNeedSSN10.TabIndex = 1737
        Me.chkNeedSSN10.Text = "Require SSN"
        Me.chkNeedSSN10.UseVisualStyleBackColor = False
        'chkNeedDOB11
        Me.chkNeedDOB11.AutoSize = True
        Me.chkNeedDOB11.BackColor = System.Drawing.Color.Transparent
        Me.chkNeedDOB11.Location = New System.Drawing.Point(810, 251)
        Me.chkNeedDOB11.Margin = New System.Windows.Forms.Padding(2)
        Me.chkNeedDOB11.Name = "chkNeedDOB11"
        Me.chkNeedDOB11.Size = New System.Drawing.Size(89, 17)
        Me.chkNeedDOB11.TabIndex = 1740
        Me.chkNeedDOB11.Text = "Require DOB"
        Me.chkNeedDOB11.UseVisualStyleBackColor = False
        'chkNeedSSN11
        Me.chkNeedSSN11.AutoSize = True
        Me.chkNeedSSN11.BackColor = System.Drawing.Color.Transparent
        Me.chkNeedSSN11.Location = New System.Drawing.Point(702, 251)
        Me.chkNeedSSN11.Margin = New System.Windows.Forms.Padding(2)
        Me.chkNeedSSN11.Name = "chkNeedSSN11"
        Me.chkNeedSSN11.Size = New System.Drawing.Size(88, 17)
        Me.chkNeedSSN11.TabIndex = 1739
        Me.chkNeedSSN11.Text = "Require SSN"
        Me.chkNeedSSN11.UseVisualStyleBackColor = False
        'chkNeedDOB12
        Me.chkNeedDOB12.AutoSize = True
        Me.chkNeedDOB12.BackColor = System.Drawing.Color.Transparent
        Me.chkNeedDOB12.Location = New System.Drawing.Point(810, 323)
        Me.chkNeedDOB12.Margin = New System.Windows.Forms.Padding(2)
        Me.chkNeedDOB12.Name = "chkNeedDOB12"
        Me.chkNeedDOB12.Size = New System.Drawing.Size(89, 17)
        Me.chkNeedDOB12.TabIndex = 1742
        Me.chkNeedDOB12.Text = "Require DOB"
        Me.chkNeedDOB12.UseVisualStyleBackColor = False
        'chkNeedSSN12
        Me.chkNeedSSN12.AutoSize = True
        Me.chkNeedSSN12.BackColor = System.Drawing.Color.Transparent
        Me.chkNeedSSN12.Location = New System.Drawing.Point(702, 323)
        Me.chkNeedSSN12.Margin = New System.Windows.Forms.Padding(2)
        Me.chkNeedSSN12.Name = "chkNeedSSN12"
        Me.chkNeedSSN12.Size = New System.Drawing.Size(88, 17)
        Me.chkNeedSSN12.TabIndex = 1741
        Me.chkNeedSSN12.Text = "Require SSN"
        Me.chkNeedSSN12.UseVisualStyleBackColor = False
        'chkNeedDOB13
        Me.chkNeedDOB13.AutoSize = True
        Me.chkNeedDOB13.BackColor = System.Drawing.Color.Transparent
        Me.chkNeedDOB13.Location = New System.Drawing.Point(810, 395)
        Me.chkNeedDOB13.Margin = New System.Windows.Forms.Padding(2)
        Me.chkNeedDOB13.Name = "chkNeedDOB13"
        Me.chkNeedDOB13.Size = New System.Drawing.Size(89, 17)
        Me.chkNeedDOB13.TabIndex = 1744
        Me.chkNeedDOB13.Text = "Require DOB"
        Me.chkNeedDOB13.UseVisualStyleBackColor = False
        'chkNeedSSN13
        Me.chkNeedSSN13.AutoSize = True
        Me.chkNeedSSN13.BackColor = System.Drawing.Color.Transparent
        Me.chkNeedSSN13.Location = New System.Drawing.Point(702, 395)
        Me.chkNeedSSN13.Margin = New System.Windows.Forms.Padding(2)
        Me.chkNeedSSN13.Name = "chkNeedSSN13"
        Me.chkNeedSSN13.Size = New System.Drawing.Size(88, 17)
        Me.chkNeedSSN13.TabIndex = 1743
        Me.chkNeedSSN13.Text = "Require SSN"
        Me.chkNeedSSN13.UseVisualStyleBackColor = False
        'chkNeedDOB14
        Me.chkNeedDOB14.AutoSize = True
        Me.chkNeedDOB14.BackColor = System.Drawing.Color.Transparent
        Me.chkNeedDOB14.Location = New System.Drawing.Point(810, 467)
        Me.chkNeedDOB14.Margin = New System.Windows.Forms.Padding(2)
        Me.chkNeedDOB14.Name = "chkNeedDOB14"
        Me.chkNeedDOB14.Size = New System.Drawing.Size(89, 17)
        Me.chkNeedDOB14.TabIndex = 1746
        Me.chkNeedDOB14.Text = "Require DOB"
        Me.chkNeedDOB14.UseVisualStyleBackColor = False
        'chkNeedSSN14
        Me.chkNeedSSN14.AutoSize = True
        Me.chkNeedSSN14.BackColor = System.Drawing.Color.Transparent
        Me.chkNeedSSN14.Location = New System.Drawing.Point(702, 467)
        Me.chkNeedSSN14.Margin = New System.Windows.Forms.Padding(2)
        Me.chkNeedSSN14.Name = "chkNeedSSN14"
        Me.chkNeedSSN14.Size = New System.Drawing.Size(88, 17)
        Me.chkNeedSSN14.TabIndex = 1745
        Me.chkNeedSSN14.Text = "Require SSN"
        Me.chkNeedSSN14.UseVisualStyleBackColor = False
        'chkNeedDOB15
        Me.chkNeedDOB15.AutoSize = True
        Me.chkNeedDOB15.BackColor = System.Drawing.Color.Transparent
        Me.chkNeedDOB15.Location = New System.Drawing.Point(810, 539)
        Me.chkNeedDOB15.Margin = New System.Windows.Forms.Padding(2)
        Me.chkNeedDOB15.Name = "chkNeedDOB15"
        Me.chkNeedDOB15.Size = New System.Drawing.Size(89, 17)
        Me.chkNeedDOB15.TabIndex = 1748
        Me.chkNeedDOB15.Text = "Require DOB"
        Me.chkNeedDOB15.UseVisualStyleBackColor = False
        'chkNeedSSN15
        Me.chkNeedSSN15.AutoSize = True
        Me.chkNeedSSN15.BackColor = System.Drawing.Color.Transparent
        Me.chkNeedSSN15.Location = New System.Drawing.Point(702, 539)
        Me.chkNeedSSN15.Margin = New System.Windows.Forms.Padding(2)
        Me.chkNeedSSN15.Name = "chkNeedSSN15"
        Me.chkNeedSSN15.Size = New System.Drawing.Size(88, 17)
        Me.chkNeedSSN15.TabIndex = 1747
        Me.chkNeedSSN15.Text = "Require SSN"
        Me.chkNeedSSN15.UseVisualStyleBackColor = False
        'GroupBox3
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.chkSeeJudgments)
        Me.GroupBox3.Controls.Add(Me.chkSeeCollections)
        Me.GroupBox3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox3.Location = New System.Drawing.Point(287, 16)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(130, 66)
        Me.GroupBox3.TabIndex = 1749
        Me.GroupBox3.TabStop = False
        'chkSeeJudgments
        Me.chkSeeJudgments.AutoSize = True
        Me.chkSeeJudgments.BackColor = System.Drawing.Color.Transparent
        Me.chkSeeJudgments.Location = New System.Drawing.Point(8, 26)
        Me.chkSeeJudgments.Name = "chkSeeJudgments"
        Me.chkSeeJudgments.Size = New System.Drawing.Size(99, 17)
        Me.chkSeeJudgments.TabIndex = 1533
        Me.chkSeeJudgments.Text = "See Judgments"
        Me.chkSeeJudgments.UseVisualStyleBackColor = False
        'chkSeeCollections
        Me.chkSeeCollections.AutoSize = True
        Me.chkSeeCollections.BackColor = System.Drawing.Color.Transparent
        Me.chkSeeCollections.Location = New System.Drawing.Point(8, 8)
        Me.chkSeeCollections.Name = "chkSeeCollections"
        Me.chkSeeCollections.Size = New System.Drawing.Size(99, 17)
        Me.chkSeeCollections.TabIndex = 1532
        Me.chkSeeCollections.Text = "See Collections"
        Me.chkSeeCollections.UseVisualStyleBackColor = False
        'cmdCreateSpreadsheet
        Me.cmdCreateSpreadsheet.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCreateSpreadsheet.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCreateSpreadsheet.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCreateSpreadsheet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCreateSpreadsheet.Location = New System.Drawing.Point(427, 57)
        Me.cmdCreateSpreadsheet.Name = "cmdCreateSpreadsheet"
        Me.cmdCreateSpreadsheet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCreateSpreadsheet.Size = New System.Drawing.Size(288, 28)
        Me.cmdCreateSpreadsheet.TabIndex = 1750
        Me.cmdCreateSpreadsheet.Text = "Create Spreadsheet / Mail Merge Query"
        Me.cmdCreateSpreadsheet.UseVisualStyleBackColor = False
        Me.cmdCreateSpreadsheet.Visible = False
        'Panel3
        Me.Panel3.BackColor = System.Drawing.Color.Cyan
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.cmdPopQuickCollect)
        Me.Panel3.Controls.Add(Me.lstEnlarge)
        Me.Panel3.Controls.Add(Me.cmdNotEnlarged)
        Me.Panel3.Location = New System.Drawing.Point(165, 92)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(671, 600)
        Me.Panel3.TabIndex = 1751
        Me.Panel3.Visible = False
        'cmdPopQuickCollect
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
        'Panel4
        Me.Panel4.BackColor = System.Drawing.Color.Aqua
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Controls.Add(Me.ProgressBar2)
        Me.Panel4.Location = New System.Drawing.Point(226, 293)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(538, 100)
        Me.Panel4.TabIndex = 1752
        Me.Panel4.Visible = False
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(532, 25)
        Me.Label2.TabIndex = 78
        Me.Label2.Text = "This can take a few minutes. Please be patient ..."
        'ProgressBar2
        Me.ProgressBar2.BackColor = System.Drawing.Color.LightGray
        Me.ProgressBar2.Location = New System.Drawing.Point(3, 61)
        Me.ProgressBar2.MarqueeAnimationSpeed = 300
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(527, 23)
        Me.ProgressBar2.Step = 1
        Me.ProgressBar2.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.ProgressBar2.TabIndex = 77
        'PanelM1
        Me.PanelM1.BackColor = System.Drawing.Color.Transparent
        Me.PanelM1.Controls.Add(Me.Label4)
        Me.PanelM1.Location = New System.Drawing.Point(518, 24)
        Me.PanelM1.Margin = New System.Windows.Forms.Padding(2, 2, 2, 2)
        Me.PanelM1.Name = "PanelM1"
        Me.PanelM1.Size = New System.Drawing.Size(398, 44)
        Me.PanelM1.TabIndex = 1755
        Me.PanelM1.Visible = False
        'Label4
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Courier New", 8.25!)
        Me.Label4.Location = New System.Drawing.Point(14, 9)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 14)
        Me.Label4.TabIndex = 205
        Me.Label4.Text = "Label4"
        Me.Label4.Visible = False
        'FrmWIP
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackgroundImage = Global.DraraFen.My.Resources.Resources.lgrey016
        Me.ClientSize = New System.Drawing.Size(1008, 704)
        Me.Controls.Add(Me.PanelM1)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.cmdCreateSpreadsheet)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.lblNumberDue05)
        Me.Controls.Add(Me.lstWhoAssigned)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.cmdEnlarge6)
        Me.Controls.Add(Me.cmdEnlarge7)
        Me.Controls.Add(Me.cmdEnlarge8)
        Me.Controls.Add(Me.cmdEnlarge15)
        Me.Controls.Add(Me.cmdEnlarge14)
        Me.Controls.Add(Me.cmdEnlarge13)
        Me.Controls.Add(Me.cmdEnlarge12)
        Me.Controls.Add(Me.cmdEnlarge11)
        Me.Controls.Add(Me.cmdEnlarge10)
        Me.Controls.Add(Me.cmdEnlarge9)
        Me.Controls.Add(Me.cmdEnlarge3)
        Me.Controls.Add(Me.cmdEnlarge2)
        Me.Controls.Add(Me.cmdEnlarge1)
        Me.Controls.Add(Me.chkSeeIndy)
        Me.Controls.Add(Me.chkDefault)
        Me.Controls.Add(Me.cmdReset)
        Me.Controls.Add(Me.chkAdmin)
        Me.Controls.Add(Me.lstSearch_09)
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
        Me.Controls.Add(Me.lblSearch13)
        Me.Controls.Add(Me.lblSearch14)
        Me.Controls.Add(Me.lblSearch15)
        Me.Controls.Add(Me.lblSearch01)
        Me.Controls.Add(Me.lblDays05)
        Me.Controls.Add(Me.lblNumberDue02)
        Me.Controls.Add(Me.lblNumberDue04)
        Me.Controls.Add(Me.lblNumberDue08)
        Me.Controls.Add(Me.lblNumberDue07)
        Me.Controls.Add(Me.lblNumberDue06)
        Me.Controls.Add(Me.lblDays08)
        Me.Controls.Add(Me.lblDays07)
        Me.Controls.Add(Me.lblDays06)
        Me.Controls.Add(Me.lblNumberDue01)
        Me.Controls.Add(Me.lblNumberDue15)
        Me.Controls.Add(Me.lblDays15)
        Me.Controls.Add(Me.lblNumberDue14)
        Me.Controls.Add(Me.lblDays14)
        Me.Controls.Add(Me.lblNumberDue13)
        Me.Controls.Add(Me.lblDays13)
        Me.Controls.Add(Me.lblNumberDue12)
        Me.Controls.Add(Me.lblDays12)
        Me.Controls.Add(Me.lblNumberDue11)
        Me.Controls.Add(Me.lblDays11)
        Me.Controls.Add(Me.lblNumberDue10)
        Me.Controls.Add(Me.lblDays10)
        Me.Controls.Add(Me.lblNumberDue09)
        Me.Controls.Add(Me.lblDays04)
        Me.Controls.Add(Me.lblDays09)
        Me.Controls.Add(Me.lblNumberDue03)
        Me.Controls.Add(Me.lblDays02)
        Me.Controls.Add(Me.lblDays03)
        Me.Controls.Add(Me.lblDays01)
        Me.Controls.Add(Me.lstSearch_02)
        Me.Controls.Add(Me.lstSearch_03)
        Me.Controls.Add(Me.lstSearch_04)
        Me.Controls.Add(Me.lstSearch_05)
        Me.Controls.Add(Me.lstSearch_06)
        Me.Controls.Add(Me.lstSearch_07)
        Me.Controls.Add(Me.lstSearch_08)
        Me.Controls.Add(Me.lstSearch_10)
        Me.Controls.Add(Me.lstSearch_11)
        Me.Controls.Add(Me.lstSearch_12)
        Me.Controls.Add(Me.lstSearch_15)
        Me.Controls.Add(Me.lstSearch_14)
        Me.Controls.Add(Me.lstSearch_13)
        Me.Controls.Add(Me.lstSearch_01)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.lblWIPHeader)
        Me.Controls.Add(Me.Line6)
        Me.Controls.Add(Me.Line5)
        Me.Controls.Add(Me.Line4)
        Me.Controls.Add(Me.Line3)
        Me.Controls.Add(Me.Line2)
        Me.Controls.Add(Me.Line1)
        Me.Controls.Add(Me.cmdEnlarge4)
        Me.Controls.Add(Me.cmdEnlarge5)
        Me.Controls.Add(Me.chkNeedDOB4)
        Me.Controls.Add(Me.chkNeedDOB5)
        Me.Controls.Add(Me.chkNeedSSN3)
        Me.Controls.Add(Me.chkNeedDOB3)
        Me.Controls.Add(Me.chkNeedSSN4)
        Me.Controls.Add(Me.chkNeedSSN5)
        Me.Controls.Add(Me.chkNeedSSN6)
        Me.Controls.Add(Me.chkNeedDOB6)
        Me.Controls.Add(Me.chkNeedDOB1)
        Me.Controls.Add(Me.chkNeedSSN1)
        Me.Controls.Add(Me.chkNeedDOB2)
        Me.Controls.Add(Me.chkNeedSSN2)
        Me.Controls.Add(Me.chkNeedDOB8)
        Me.Controls.Add(Me.chkNeedSSN8)
        Me.Controls.Add(Me.chkNeedDOB7)
        Me.Controls.Add(Me.chkNeedSSN7)
        Me.Controls.Add(Me.chkNeedDOB15)
        Me.Controls.Add(Me.chkNeedSSN15)
        Me.Controls.Add(Me.chkNeedDOB14)
        Me.Controls.Add(Me.chkNeedSSN14)
        Me.Controls.Add(Me.chkNeedDOB13)
        Me.Controls.Add(Me.chkNeedSSN13)
        Me.Controls.Add(Me.chkNeedDOB12)
        Me.Controls.Add(Me.chkNeedSSN12)
        Me.Controls.Add(Me.chkNeedDOB11)
        Me.Controls.Add(Me.chkNeedSSN11)
        Me.Controls.Add(Me.chkNeedDOB10)
        Me.Controls.Add(Me.chkNeedSSN10)
        Me.Controls.Add(Me.chkNeedDOB9)
        Me.Controls.Add(Me.chkNeedSSN9)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.pnlWhichOne)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmWIP"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DraraFen - Needed Searches"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.pnlWhichOne.ResumeLayout(False)
        Me.pnlWhichOne.PerformLayout()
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
