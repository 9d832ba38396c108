Option Strict Off
Option Explicit On

Partial Public Class FrmLetters
	Inherits System.Windows.Forms.Form
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart9()
        '
        'txtJMailMerge02
        '
        Me.txtJMailMerge02.AcceptsReturn = True
        Me.txtJMailMerge02.BackColor = System.Drawing.SystemColors.Window
        Me.txtJMailMerge02.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtJMailMerge02.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtJMailMerge02.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtJMailMerge02.Location = New System.Drawing.Point(102, 118)
        Me.txtJMailMerge02.MaxLength = 28
        Me.txtJMailMerge02.Name = "txtJMailMerge02"
        Me.txtJMailMerge02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtJMailMerge02.Size = New System.Drawing.Size(230, 22)
        Me.txtJMailMerge02.TabIndex = 2
        '
        'Label492
        '
        Me.Label492.BackColor = System.Drawing.Color.Transparent
        Me.Label492.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label492.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label492.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label492.Location = New System.Drawing.Point(10, 352)
        Me.Label492.Name = "Label492"
        Me.Label492.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label492.Size = New System.Drawing.Size(88, 17)
        Me.Label492.TabIndex = 408
        Me.Label492.Text = "Document 11:"
        Me.Label492.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtJMailMerge11
        '
        Me.txtJMailMerge11.AcceptsReturn = True
        Me.txtJMailMerge11.BackColor = System.Drawing.SystemColors.Window
        Me.txtJMailMerge11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtJMailMerge11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtJMailMerge11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtJMailMerge11.Location = New System.Drawing.Point(102, 348)
        Me.txtJMailMerge11.MaxLength = 28
        Me.txtJMailMerge11.Name = "txtJMailMerge11"
        Me.txtJMailMerge11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtJMailMerge11.Size = New System.Drawing.Size(230, 22)
        Me.txtJMailMerge11.TabIndex = 20
        '
        'Label493
        '
        Me.Label493.BackColor = System.Drawing.Color.Transparent
        Me.Label493.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label493.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label493.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label493.Location = New System.Drawing.Point(10, 121)
        Me.Label493.Name = "Label493"
        Me.Label493.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label493.Size = New System.Drawing.Size(88, 17)
        Me.Label493.TabIndex = 411
        Me.Label493.Text = "Document 02:"
        Me.Label493.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label494
        '
        Me.Label494.BackColor = System.Drawing.Color.Transparent
        Me.Label494.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label494.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label494.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label494.Location = New System.Drawing.Point(181, 12)
        Me.Label494.Name = "Label494"
        Me.Label494.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label494.Size = New System.Drawing.Size(783, 34)
        Me.Label494.TabIndex = 388
        Me.Label494.Text = "Names of Scheduled Judgment Mail Merge Documents"
        Me.Label494.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.Panel52)
        Me.TabPage8.Location = New System.Drawing.Point(4, 28)
        Me.TabPage8.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(970, 464)
        Me.TabPage8.TabIndex = 2
        Me.TabPage8.Text = "  Scheduled Judgment Mail Merge Documents #2  "
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'Panel52
        '
        Me.Panel52.BackgroundImage = My.Resources.Resources.lgrey016
        Me.Panel52.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel52.Controls.Add(Me.pnlClientWatchJ3)
        Me.Panel52.Controls.Add(Me.cmdClientWatchJ3)
        Me.Panel52.Controls.Add(Me.LinkLabel2)
        Me.Panel52.Controls.Add(Me.Label75)
        Me.Panel52.Controls.Add(Me.txtJMailMergeAmount16)
        Me.Panel52.Controls.Add(Me.txtJMailMergeAmount17)
        Me.Panel52.Controls.Add(Me.txtJMailMergeAmount15)
        Me.Panel52.Controls.Add(Me.Label456)
        Me.Panel52.Controls.Add(Me.lnkJMergeLink25)
        Me.Panel52.Controls.Add(Me.cmdJBrowse25)
        Me.Panel52.Controls.Add(Me.lnkJMergeLink24)
        Me.Panel52.Controls.Add(Me.cmdJBrowse24)
        Me.Panel52.Controls.Add(Me.lnkJMergeLink23)
        Me.Panel52.Controls.Add(Me.cmdJBrowse23)
        Me.Panel52.Controls.Add(Me.lnkJMergeLink22)
        Me.Panel52.Controls.Add(Me.cmdJBrowse22)
        Me.Panel52.Controls.Add(Me.lnkJMergeLink21)
        Me.Panel52.Controls.Add(Me.cmdJBrowse21)
        Me.Panel52.Controls.Add(Me.lnkJMergeLink20)
        Me.Panel52.Controls.Add(Me.cmdJBrowse20)
        Me.Panel52.Controls.Add(Me.lnkJMergeLink19)
        Me.Panel52.Controls.Add(Me.cmdJBrowse19)
        Me.Panel52.Controls.Add(Me.lnkJMergeLink18)
        Me.Panel52.Controls.Add(Me.cmdJBrowse18)
        Me.Panel52.Controls.Add(Me.lnkJMergeLink17)
        Me.Panel52.Controls.Add(Me.cmdJBrowse17)
        Me.Panel52.Controls.Add(Me.lnkJMergeLink16)
        Me.Panel52.Controls.Add(Me.cmdJBrowse16)
        Me.Panel52.Controls.Add(Me.txtJMailMergePath25)
        Me.Panel52.Controls.Add(Me.txtJMailMergePath24)
        Me.Panel52.Controls.Add(Me.txtJMailMergePath23)
        Me.Panel52.Controls.Add(Me.txtJMailMergePath22)
        Me.Panel52.Controls.Add(Me.txtJMailMergePath21)
        Me.Panel52.Controls.Add(Me.txtJMailMergePath20)
        Me.Panel52.Controls.Add(Me.txtJMailMergePath19)
        Me.Panel52.Controls.Add(Me.txtJMailMergePath18)
        Me.Panel52.Controls.Add(Me.txtJMailMergePath17)
        Me.Panel52.Controls.Add(Me.txtJMailMergePath16)
        Me.Panel52.Controls.Add(Me.lnkJMergeLink15)
        Me.Panel52.Controls.Add(Me.txtJMailMergePath15)
        Me.Panel52.Controls.Add(Me.cmdJBrowse15)
        Me.Panel52.Controls.Add(Me.txtJMailMerge25)
        Me.Panel52.Controls.Add(Me.Label496)
        Me.Panel52.Controls.Add(Me.txtJMailMerge15)
        Me.Panel52.Controls.Add(Me.txtJMailMerge24)
        Me.Panel52.Controls.Add(Me.Label497)
        Me.Panel52.Controls.Add(Me.Label498)
        Me.Panel52.Controls.Add(Me.Label499)
        Me.Panel52.Controls.Add(Me.Label500)
        Me.Panel52.Controls.Add(Me.Label501)
        Me.Panel52.Controls.Add(Me.Label502)
        Me.Panel52.Controls.Add(Me.Label503)
        Me.Panel52.Controls.Add(Me.Label504)
        Me.Panel52.Controls.Add(Me.Label505)
        Me.Panel52.Controls.Add(Me.Label506)
        Me.Panel52.Controls.Add(Me.Label507)
        Me.Panel52.Controls.Add(Me.Label508)
        Me.Panel52.Controls.Add(Me.Label509)
        Me.Panel52.Controls.Add(Me.txtJMailMerge22)
        Me.Panel52.Controls.Add(Me.txtJMailMerge21)
        Me.Panel52.Controls.Add(Me.Label510)
        Me.Panel52.Controls.Add(Me.txtJMailMerge20)
        Me.Panel52.Controls.Add(Me.txtJMailMerge19)
        Me.Panel52.Controls.Add(Me.txtJMailMerge18)
        Me.Panel52.Controls.Add(Me.txtJMailMerge17)
        Me.Panel52.Controls.Add(Me.txtJMailMerge16)
        Me.Panel52.Controls.Add(Me.Label511)
        Me.Panel52.Controls.Add(Me.txtJMailMerge23)
        Me.Panel52.Controls.Add(Me.Label512)
        Me.Panel52.Controls.Add(Me.Label513)
        Me.Panel52.Controls.Add(Me.Label495)
        Me.Panel52.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel52.Location = New System.Drawing.Point(1, 1)
        Me.Panel52.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel52.Name = "Panel52"
        Me.Panel52.Size = New System.Drawing.Size(974, 494)
        Me.Panel52.TabIndex = 1548
        '
        'pnlClientWatchJ3
        '
        Me.pnlClientWatchJ3.BackgroundImage = My.Resources.Resources.lgrey016
        Me.pnlClientWatchJ3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlClientWatchJ3.Controls.Add(Me.Label11)
        Me.pnlClientWatchJ3.Controls.Add(Me.LnkClientWatchJ3)
        Me.pnlClientWatchJ3.Location = New System.Drawing.Point(407, 56)
        Me.pnlClientWatchJ3.Name = "pnlClientWatchJ3"
        Me.pnlClientWatchJ3.Size = New System.Drawing.Size(541, 389)
        Me.pnlClientWatchJ3.TabIndex = 3147
        Me.pnlClientWatchJ3.Visible = False
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(136, 179)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(264, 26)
        Me.Label11.TabIndex = 3056
        Me.Label11.Text = "Feature Comming Soon"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LnkClientWatchJ3
        '
        Me.LnkClientWatchJ3.AutoSize = True
        Me.LnkClientWatchJ3.BackColor = System.Drawing.Color.Transparent
        Me.LnkClientWatchJ3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LnkClientWatchJ3.LinkColor = System.Drawing.Color.Red
        Me.LnkClientWatchJ3.Location = New System.Drawing.Point(484, 11)
        Me.LnkClientWatchJ3.Name = "LnkClientWatchJ3"
        Me.LnkClientWatchJ3.Size = New System.Drawing.Size(48, 16)
        Me.LnkClientWatchJ3.TabIndex = 3054
        Me.LnkClientWatchJ3.TabStop = True
        Me.LnkClientWatchJ3.Tag = ""
        Me.LnkClientWatchJ3.Text = "Close"
        '
        'cmdClientWatchJ3
        '
        Me.cmdClientWatchJ3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClientWatchJ3.Location = New System.Drawing.Point(5, 3)
        Me.cmdClientWatchJ3.Name = "cmdClientWatchJ3"
        Me.cmdClientWatchJ3.Size = New System.Drawing.Size(170, 43)
        Me.cmdClientWatchJ3.TabIndex = 3146
        Me.cmdClientWatchJ3.TabStop = False
        Me.cmdClientWatchJ3.Text = "View ClientWatch 'Notes' For Each Doc"
        Me.cmdClientWatchJ3.UseVisualStyleBackColor = True
        '
        'LinkLabel2
        '
        Me.LinkLabel2.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel2.Location = New System.Drawing.Point(334, 223)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(67, 71)
        Me.LinkLabel2.TabIndex = 3145
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Info About Garnishment Expenses"
        Me.LinkLabel2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.LinkLabel2.Visible = False
        '
        'Label75
        '
        Me.Label75.BackColor = System.Drawing.Color.Transparent
        Me.Label75.Location = New System.Drawing.Point(308, 53)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(120, 34)
        Me.Label75.TabIndex = 3144
        Me.Label75.Text = "Amount added to Expenses"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Label75.Visible = False
        '
        'txtJMailMergeAmount16
        '
        Me.txtJMailMergeAmount16.AcceptsReturn = True
        Me.txtJMailMergeAmount16.BackColor = System.Drawing.SystemColors.Window
        Me.txtJMailMergeAmount16.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtJMailMergeAmount16.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtJMailMergeAmount16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtJMailMergeAmount16.Location = New System.Drawing.Point(338, 118)
        Me.txtJMailMergeAmount16.MaxLength = 6
        Me.txtJMailMergeAmount16.Name = "txtJMailMergeAmount16"
        Me.txtJMailMergeAmount16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtJMailMergeAmount16.Size = New System.Drawing.Size(60, 22)
        Me.txtJMailMergeAmount16.TabIndex = 3
        Me.txtJMailMergeAmount16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtJMailMergeAmount16.Visible = False
        '
        'txtJMailMergeAmount17
        '
        Me.txtJMailMergeAmount17.AcceptsReturn = True
        Me.txtJMailMergeAmount17.BackColor = System.Drawing.SystemColors.Window
        Me.txtJMailMergeAmount17.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtJMailMergeAmount17.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtJMailMergeAmount17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtJMailMergeAmount17.Location = New System.Drawing.Point(338, 144)
        Me.txtJMailMergeAmount17.MaxLength = 6
        Me.txtJMailMergeAmount17.Name = "txtJMailMergeAmount17"
        Me.txtJMailMergeAmount17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtJMailMergeAmount17.Size = New System.Drawing.Size(60, 22)
        Me.txtJMailMergeAmount17.TabIndex = 5
        Me.txtJMailMergeAmount17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtJMailMergeAmount17.Visible = False
        '
        'txtJMailMergeAmount15
        '
        Me.txtJMailMergeAmount15.AcceptsReturn = True
        Me.txtJMailMergeAmount15.BackColor = System.Drawing.SystemColors.Window
        Me.txtJMailMergeAmount15.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtJMailMergeAmount15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtJMailMergeAmount15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtJMailMergeAmount15.Location = New System.Drawing.Point(338, 92)
        Me.txtJMailMergeAmount15.MaxLength = 6
        Me.txtJMailMergeAmount15.Name = "txtJMailMergeAmount15"
        Me.txtJMailMergeAmount15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtJMailMergeAmount15.Size = New System.Drawing.Size(60, 22)
        Me.txtJMailMergeAmount15.TabIndex = 1
        Me.txtJMailMergeAmount15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtJMailMergeAmount15.Visible = False
        '
        'Label456
        '
        Me.Label456.AutoSize = True
        Me.Label456.BackColor = System.Drawing.Color.Transparent
        Me.Label456.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label456.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label456.ForeColor = System.Drawing.Color.Red
        Me.Label456.Location = New System.Drawing.Point(11, 428)
        Me.Label456.Name = "Label456"
        Me.Label456.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label456.Size = New System.Drawing.Size(874, 14)
        Me.Label456.TabIndex = 3119
        Me.Label456.Text = "Garnishment Names Are Normally 'Wage', 'Bank', and 'Other' - If You Can Do Multip" &
    "le Garnishments, Then You May Want To Have 2 Wages, 2 Banks, And 1 Other"
        Me.Label456.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lnkJMergeLink25
        '
        Me.lnkJMergeLink25.AutoSize = True
        Me.lnkJMergeLink25.BackColor = System.Drawing.Color.Transparent
        Me.lnkJMergeLink25.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkJMergeLink25.Location = New System.Drawing.Point(888, 403)
        Me.lnkJMergeLink25.Name = "lnkJMergeLink25"
        Me.lnkJMergeLink25.Size = New System.Drawing.Size(60, 13)
        Me.lnkJMergeLink25.TabIndex = 3117
        Me.lnkJMergeLink25.TabStop = True
        Me.lnkJMergeLink25.Text = "Merge Link"
        '
        'cmdJBrowse25
        '
        Me.cmdJBrowse25.AutoSize = True
        Me.cmdJBrowse25.BackColor = System.Drawing.SystemColors.Control
        Me.cmdJBrowse25.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdJBrowse25.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdJBrowse25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdJBrowse25.Location = New System.Drawing.Point(800, 398)
        Me.cmdJBrowse25.Name = "cmdJBrowse25"
        Me.cmdJBrowse25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdJBrowse25.Size = New System.Drawing.Size(77, 26)
        Me.cmdJBrowse25.TabIndex = 3116
        Me.cmdJBrowse25.Text = "Browse"
        Me.cmdJBrowse25.UseVisualStyleBackColor = True
        '
        'lnkJMergeLink24
        '
        Me.lnkJMergeLink24.AutoSize = True
        Me.lnkJMergeLink24.BackColor = System.Drawing.Color.Transparent
        Me.lnkJMergeLink24.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkJMergeLink24.Location = New System.Drawing.Point(888, 377)
        Me.lnkJMergeLink24.Name = "lnkJMergeLink24"
        Me.lnkJMergeLink24.Size = New System.Drawing.Size(60, 13)
        Me.lnkJMergeLink24.TabIndex = 3113
        Me.lnkJMergeLink24.TabStop = True
        Me.lnkJMergeLink24.Text = "Merge Link"
        '
        'cmdJBrowse24
        '
        Me.cmdJBrowse24.AutoSize = True
        Me.cmdJBrowse24.BackColor = System.Drawing.SystemColors.Control
        Me.cmdJBrowse24.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdJBrowse24.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdJBrowse24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdJBrowse24.Location = New System.Drawing.Point(800, 372)
        Me.cmdJBrowse24.Name = "cmdJBrowse24"
        Me.cmdJBrowse24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdJBrowse24.Size = New System.Drawing.Size(77, 26)
        Me.cmdJBrowse24.TabIndex = 3112
        Me.cmdJBrowse24.Text = "Browse"
        Me.cmdJBrowse24.UseVisualStyleBackColor = True
        '
        'lnkJMergeLink23
        '
        Me.lnkJMergeLink23.AutoSize = True
        Me.lnkJMergeLink23.BackColor = System.Drawing.Color.Transparent
        Me.lnkJMergeLink23.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkJMergeLink23.Location = New System.Drawing.Point(888, 352)
        Me.lnkJMergeLink23.Name = "lnkJMergeLink23"
        Me.lnkJMergeLink23.Size = New System.Drawing.Size(60, 13)
        Me.lnkJMergeLink23.TabIndex = 3111
        Me.lnkJMergeLink23.TabStop = True
        Me.lnkJMergeLink23.Text = "Merge Link"
        '
        'cmdJBrowse23
        '
        Me.cmdJBrowse23.AutoSize = True
        Me.cmdJBrowse23.BackColor = System.Drawing.SystemColors.Control
        Me.cmdJBrowse23.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdJBrowse23.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdJBrowse23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdJBrowse23.Location = New System.Drawing.Point(800, 347)
        Me.cmdJBrowse23.Name = "cmdJBrowse23"
        Me.cmdJBrowse23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdJBrowse23.Size = New System.Drawing.Size(77, 26)
        Me.cmdJBrowse23.TabIndex = 3110
        Me.cmdJBrowse23.Text = "Browse"
        Me.cmdJBrowse23.UseVisualStyleBackColor = True
        '
        'lnkJMergeLink22
        '
        Me.lnkJMergeLink22.AutoSize = True
        Me.lnkJMergeLink22.BackColor = System.Drawing.Color.Transparent
        Me.lnkJMergeLink22.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkJMergeLink22.Location = New System.Drawing.Point(888, 326)
        Me.lnkJMergeLink22.Name = "lnkJMergeLink22"
        Me.lnkJMergeLink22.Size = New System.Drawing.Size(60, 13)
        Me.lnkJMergeLink22.TabIndex = 3109
        Me.lnkJMergeLink22.TabStop = True
        Me.lnkJMergeLink22.Text = "Merge Link"
        '
        'cmdJBrowse22
        '
        Me.cmdJBrowse22.AutoSize = True
        Me.cmdJBrowse22.BackColor = System.Drawing.SystemColors.Control
        Me.cmdJBrowse22.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdJBrowse22.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdJBrowse22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdJBrowse22.Location = New System.Drawing.Point(800, 321)
        Me.cmdJBrowse22.Name = "cmdJBrowse22"
        Me.cmdJBrowse22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdJBrowse22.Size = New System.Drawing.Size(77, 26)
        Me.cmdJBrowse22.TabIndex = 3108
        Me.cmdJBrowse22.Text = "Browse"
        Me.cmdJBrowse22.UseVisualStyleBackColor = True
        '
        'lnkJMergeLink21
        '
        Me.lnkJMergeLink21.AutoSize = True
        Me.lnkJMergeLink21.BackColor = System.Drawing.Color.Transparent
        Me.lnkJMergeLink21.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkJMergeLink21.Location = New System.Drawing.Point(888, 300)
        Me.lnkJMergeLink21.Name = "lnkJMergeLink21"
        Me.lnkJMergeLink21.Size = New System.Drawing.Size(60, 13)
        Me.lnkJMergeLink21.TabIndex = 3107
        Me.lnkJMergeLink21.TabStop = True
        Me.lnkJMergeLink21.Text = "Merge Link"
        '
        'cmdJBrowse21
        '
        Me.cmdJBrowse21.AutoSize = True
        Me.cmdJBrowse21.BackColor = System.Drawing.SystemColors.Control
        Me.cmdJBrowse21.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdJBrowse21.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdJBrowse21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdJBrowse21.Location = New System.Drawing.Point(800, 296)
        Me.cmdJBrowse21.Name = "cmdJBrowse21"
        Me.cmdJBrowse21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdJBrowse21.Size = New System.Drawing.Size(77, 26)
        Me.cmdJBrowse21.TabIndex = 3106
        Me.cmdJBrowse21.Text = "Browse"
        Me.cmdJBrowse21.UseVisualStyleBackColor = True
        '
        'lnkJMergeLink20
        '
        Me.lnkJMergeLink20.AutoSize = True
        Me.lnkJMergeLink20.BackColor = System.Drawing.Color.Transparent
        Me.lnkJMergeLink20.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkJMergeLink20.Location = New System.Drawing.Point(888, 275)
        Me.lnkJMergeLink20.Name = "lnkJMergeLink20"
        Me.lnkJMergeLink20.Size = New System.Drawing.Size(60, 13)
        Me.lnkJMergeLink20.TabIndex = 3101
        Me.lnkJMergeLink20.TabStop = True
        Me.lnkJMergeLink20.Text = "Merge Link"
        '
        'cmdJBrowse20
        '
        Me.cmdJBrowse20.AutoSize = True
        Me.cmdJBrowse20.BackColor = System.Drawing.SystemColors.Control
        Me.cmdJBrowse20.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdJBrowse20.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdJBrowse20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdJBrowse20.Location = New System.Drawing.Point(800, 270)
        Me.cmdJBrowse20.Name = "cmdJBrowse20"
        Me.cmdJBrowse20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdJBrowse20.Size = New System.Drawing.Size(77, 26)
        Me.cmdJBrowse20.TabIndex = 3100
        Me.cmdJBrowse20.Text = "Browse"
        Me.cmdJBrowse20.UseVisualStyleBackColor = True
        '
        'lnkJMergeLink19
        '
        Me.lnkJMergeLink19.AutoSize = True
        Me.lnkJMergeLink19.BackColor = System.Drawing.Color.Transparent
        Me.lnkJMergeLink19.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkJMergeLink19.Location = New System.Drawing.Point(888, 249)
        Me.lnkJMergeLink19.Name = "lnkJMergeLink19"
        Me.lnkJMergeLink19.Size = New System.Drawing.Size(60, 13)
        Me.lnkJMergeLink19.TabIndex = 3099
        Me.lnkJMergeLink19.TabStop = True
        Me.lnkJMergeLink19.Text = "Merge Link"
        '
        'cmdJBrowse19
        '
        Me.cmdJBrowse19.AutoSize = True
        Me.cmdJBrowse19.BackColor = System.Drawing.SystemColors.Control
        Me.cmdJBrowse19.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdJBrowse19.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdJBrowse19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdJBrowse19.Location = New System.Drawing.Point(800, 244)
        Me.cmdJBrowse19.Name = "cmdJBrowse19"
        Me.cmdJBrowse19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdJBrowse19.Size = New System.Drawing.Size(77, 26)
        Me.cmdJBrowse19.TabIndex = 3098
        Me.cmdJBrowse19.Text = "Browse"
        Me.cmdJBrowse19.UseVisualStyleBackColor = True
        '
        'lnkJMergeLink18
        '
        Me.lnkJMergeLink18.AutoSize = True
        Me.lnkJMergeLink18.BackColor = System.Drawing.Color.Transparent
        Me.lnkJMergeLink18.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkJMergeLink18.Location = New System.Drawing.Point(888, 223)
        Me.lnkJMergeLink18.Name = "lnkJMergeLink18"
        Me.lnkJMergeLink18.Size = New System.Drawing.Size(60, 13)
        Me.lnkJMergeLink18.TabIndex = 3097
        Me.lnkJMergeLink18.TabStop = True
        Me.lnkJMergeLink18.Text = "Merge Link"
        '
        'cmdJBrowse18
        '
        Me.cmdJBrowse18.AutoSize = True
        Me.cmdJBrowse18.BackColor = System.Drawing.SystemColors.Control
        Me.cmdJBrowse18.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdJBrowse18.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdJBrowse18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdJBrowse18.Location = New System.Drawing.Point(800, 219)
        Me.cmdJBrowse18.Name = "cmdJBrowse18"
        Me.cmdJBrowse18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdJBrowse18.Size = New System.Drawing.Size(77, 26)
        Me.cmdJBrowse18.TabIndex = 3096
        Me.cmdJBrowse18.Text = "Browse"
        Me.cmdJBrowse18.UseVisualStyleBackColor = True
        '
        'lnkJMergeLink17
        '
        Me.lnkJMergeLink17.AutoSize = True
        Me.lnkJMergeLink17.BackColor = System.Drawing.Color.Transparent
        Me.lnkJMergeLink17.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkJMergeLink17.Location = New System.Drawing.Point(888, 147)
        Me.lnkJMergeLink17.Name = "lnkJMergeLink17"
        Me.lnkJMergeLink17.Size = New System.Drawing.Size(60, 13)
        Me.lnkJMergeLink17.TabIndex = 3095
        Me.lnkJMergeLink17.TabStop = True
        Me.lnkJMergeLink17.Text = "Merge Link"
        '
        'cmdJBrowse17
        '
        Me.cmdJBrowse17.AutoSize = True
        Me.cmdJBrowse17.BackColor = System.Drawing.SystemColors.Control
        Me.cmdJBrowse17.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdJBrowse17.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdJBrowse17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdJBrowse17.Location = New System.Drawing.Point(800, 142)
        Me.cmdJBrowse17.Name = "cmdJBrowse17"
        Me.cmdJBrowse17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdJBrowse17.Size = New System.Drawing.Size(77, 26)
        Me.cmdJBrowse17.TabIndex = 3094
        Me.cmdJBrowse17.Text = "Browse"
        Me.cmdJBrowse17.UseVisualStyleBackColor = True
        '
        'lnkJMergeLink16
        '
        Me.lnkJMergeLink16.AutoSize = True
        Me.lnkJMergeLink16.BackColor = System.Drawing.Color.Transparent
        Me.lnkJMergeLink16.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkJMergeLink16.Location = New System.Drawing.Point(888, 121)
        Me.lnkJMergeLink16.Name = "lnkJMergeLink16"
        Me.lnkJMergeLink16.Size = New System.Drawing.Size(60, 13)
        Me.lnkJMergeLink16.TabIndex = 3093
        Me.lnkJMergeLink16.TabStop = True
        Me.lnkJMergeLink16.Text = "Merge Link"
        '
        'cmdJBrowse16
        '
        Me.cmdJBrowse16.AutoSize = True
        Me.cmdJBrowse16.BackColor = System.Drawing.SystemColors.Control
        Me.cmdJBrowse16.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdJBrowse16.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdJBrowse16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdJBrowse16.Location = New System.Drawing.Point(800, 116)
        Me.cmdJBrowse16.Name = "cmdJBrowse16"
        Me.cmdJBrowse16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdJBrowse16.Size = New System.Drawing.Size(77, 26)
        Me.cmdJBrowse16.TabIndex = 3092
        Me.cmdJBrowse16.Text = "Browse"
        Me.cmdJBrowse16.UseVisualStyleBackColor = True
        '
        'txtJMailMergePath25
        '
        Me.txtJMailMergePath25.AcceptsReturn = True
        Me.txtJMailMergePath25.BackColor = System.Drawing.SystemColors.Info
        Me.txtJMailMergePath25.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtJMailMergePath25.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtJMailMergePath25.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtJMailMergePath25.Location = New System.Drawing.Point(404, 400)
        Me.txtJMailMergePath25.MaxLength = 0
        Me.txtJMailMergePath25.Name = "txtJMailMergePath25"
        Me.txtJMailMergePath25.ReadOnly = True
        Me.txtJMailMergePath25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtJMailMergePath25.Size = New System.Drawing.Size(390, 22)
        Me.txtJMailMergePath25.TabIndex = 3088
        Me.txtJMailMergePath25.TabStop = False
        '
        'txtJMailMergePath24
        '
        Me.txtJMailMergePath24.AcceptsReturn = True
        Me.txtJMailMergePath24.BackColor = System.Drawing.SystemColors.Info
        Me.txtJMailMergePath24.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtJMailMergePath24.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtJMailMergePath24.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtJMailMergePath24.Location = New System.Drawing.Point(404, 374)
        Me.txtJMailMergePath24.MaxLength = 0
        Me.txtJMailMergePath24.Name = "txtJMailMergePath24"
        Me.txtJMailMergePath24.ReadOnly = True
        Me.txtJMailMergePath24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtJMailMergePath24.Size = New System.Drawing.Size(390, 22)
        Me.txtJMailMergePath24.TabIndex = 3087
        Me.txtJMailMergePath24.TabStop = False
        '
        'txtJMailMergePath23
        '
        Me.txtJMailMergePath23.AcceptsReturn = True
        Me.txtJMailMergePath23.BackColor = System.Drawing.SystemColors.Info
        Me.txtJMailMergePath23.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtJMailMergePath23.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtJMailMergePath23.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtJMailMergePath23.Location = New System.Drawing.Point(404, 348)
        Me.txtJMailMergePath23.MaxLength = 0
        Me.txtJMailMergePath23.Name = "txtJMailMergePath23"
        Me.txtJMailMergePath23.ReadOnly = True
        Me.txtJMailMergePath23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtJMailMergePath23.Size = New System.Drawing.Size(390, 22)
        Me.txtJMailMergePath23.TabIndex = 3086
        Me.txtJMailMergePath23.TabStop = False
        '
        'txtJMailMergePath22
        '
        Me.txtJMailMergePath22.AcceptsReturn = True
        Me.txtJMailMergePath22.BackColor = System.Drawing.SystemColors.Info
        Me.txtJMailMergePath22.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtJMailMergePath22.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtJMailMergePath22.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtJMailMergePath22.Location = New System.Drawing.Point(404, 323)
        Me.txtJMailMergePath22.MaxLength = 0
        Me.txtJMailMergePath22.Name = "txtJMailMergePath22"
        Me.txtJMailMergePath22.ReadOnly = True
        Me.txtJMailMergePath22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtJMailMergePath22.Size = New System.Drawing.Size(390, 22)
        Me.txtJMailMergePath22.TabIndex = 3085
        Me.txtJMailMergePath22.TabStop = False
        '
        'txtJMailMergePath21
        '
        Me.txtJMailMergePath21.AcceptsReturn = True
        Me.txtJMailMergePath21.BackColor = System.Drawing.SystemColors.Info
        Me.txtJMailMergePath21.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtJMailMergePath21.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtJMailMergePath21.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtJMailMergePath21.Location = New System.Drawing.Point(404, 297)
        Me.txtJMailMergePath21.MaxLength = 0
        Me.txtJMailMergePath21.Name = "txtJMailMergePath21"
        Me.txtJMailMergePath21.ReadOnly = True
        Me.txtJMailMergePath21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtJMailMergePath21.Size = New System.Drawing.Size(390, 22)
        Me.txtJMailMergePath21.TabIndex = 3084
        Me.txtJMailMergePath21.TabStop = False
        '
        'txtJMailMergePath20
        '
        Me.txtJMailMergePath20.AcceptsReturn = True
        Me.txtJMailMergePath20.BackColor = System.Drawing.SystemColors.Info
        Me.txtJMailMergePath20.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtJMailMergePath20.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtJMailMergePath20.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtJMailMergePath20.Location = New System.Drawing.Point(404, 271)
        Me.txtJMailMergePath20.MaxLength = 0
        Me.txtJMailMergePath20.Name = "txtJMailMergePath20"
        Me.txtJMailMergePath20.ReadOnly = True
        Me.txtJMailMergePath20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtJMailMergePath20.Size = New System.Drawing.Size(390, 22)
        Me.txtJMailMergePath20.TabIndex = 3081
        Me.txtJMailMergePath20.TabStop = False
        '
        'txtJMailMergePath19
        '
        Me.txtJMailMergePath19.AcceptsReturn = True
        Me.txtJMailMergePath19.BackColor = System.Drawing.SystemColors.Info
        Me.txtJMailMergePath19.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtJMailMergePath19.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtJMailMergePath19.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtJMailMergePath19.Location = New System.Drawing.Point(404, 245)
        Me.txtJMailMergePath19.MaxLength = 0
        Me.txtJMailMergePath19.Name = "txtJMailMergePath19"
        Me.txtJMailMergePath19.ReadOnly = True
        Me.txtJMailMergePath19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtJMailMergePath19.Size = New System.Drawing.Size(390, 22)
        Me.txtJMailMergePath19.TabIndex = 3080
        Me.txtJMailMergePath19.TabStop = False
        '
        'txtJMailMergePath18
        '
        Me.txtJMailMergePath18.AcceptsReturn = True
        Me.txtJMailMergePath18.BackColor = System.Drawing.SystemColors.Info
        Me.txtJMailMergePath18.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtJMailMergePath18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtJMailMergePath18.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtJMailMergePath18.Location = New System.Drawing.Point(404, 220)
        Me.txtJMailMergePath18.MaxLength = 0
        Me.txtJMailMergePath18.Name = "txtJMailMergePath18"
        Me.txtJMailMergePath18.ReadOnly = True
        Me.txtJMailMergePath18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtJMailMergePath18.Size = New System.Drawing.Size(390, 22)
        Me.txtJMailMergePath18.TabIndex = 3079
        Me.txtJMailMergePath18.TabStop = False
        '
        'txtJMailMergePath17
        '
        Me.txtJMailMergePath17.AcceptsReturn = True
        Me.txtJMailMergePath17.BackColor = System.Drawing.SystemColors.Info
        Me.txtJMailMergePath17.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtJMailMergePath17.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtJMailMergePath17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtJMailMergePath17.Location = New System.Drawing.Point(404, 144)
        Me.txtJMailMergePath17.MaxLength = 0
        Me.txtJMailMergePath17.Name = "txtJMailMergePath17"
        Me.txtJMailMergePath17.ReadOnly = True
        Me.txtJMailMergePath17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtJMailMergePath17.Size = New System.Drawing.Size(390, 22)
        Me.txtJMailMergePath17.TabIndex = 3078
        Me.txtJMailMergePath17.TabStop = False
        '
        'txtJMailMergePath16
        '
        Me.txtJMailMergePath16.AcceptsReturn = True
        Me.txtJMailMergePath16.BackColor = System.Drawing.SystemColors.Info
        Me.txtJMailMergePath16.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtJMailMergePath16.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtJMailMergePath16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtJMailMergePath16.Location = New System.Drawing.Point(404, 118)
        Me.txtJMailMergePath16.MaxLength = 0
        Me.txtJMailMergePath16.Name = "txtJMailMergePath16"
        Me.txtJMailMergePath16.ReadOnly = True
        Me.txtJMailMergePath16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtJMailMergePath16.Size = New System.Drawing.Size(390, 22)
        Me.txtJMailMergePath16.TabIndex = 3077
        Me.txtJMailMergePath16.TabStop = False
        '
        'lnkJMergeLink15
        '
        Me.lnkJMergeLink15.AutoSize = True
        Me.lnkJMergeLink15.BackColor = System.Drawing.Color.Transparent
        Me.lnkJMergeLink15.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkJMergeLink15.Location = New System.Drawing.Point(888, 96)
        Me.lnkJMergeLink15.Name = "lnkJMergeLink15"
        Me.lnkJMergeLink15.Size = New System.Drawing.Size(60, 13)
        Me.lnkJMergeLink15.TabIndex = 3076
        Me.lnkJMergeLink15.TabStop = True
        Me.lnkJMergeLink15.Text = "Merge Link"
        '
        'txtJMailMergePath15
        '
        Me.txtJMailMergePath15.AcceptsReturn = True
        Me.txtJMailMergePath15.BackColor = System.Drawing.SystemColors.Info
        Me.txtJMailMergePath15.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtJMailMergePath15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtJMailMergePath15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtJMailMergePath15.Location = New System.Drawing.Point(404, 92)
        Me.txtJMailMergePath15.MaxLength = 0
        Me.txtJMailMergePath15.Name = "txtJMailMergePath15"
        Me.txtJMailMergePath15.ReadOnly = True
        Me.txtJMailMergePath15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtJMailMergePath15.Size = New System.Drawing.Size(390, 22)
        Me.txtJMailMergePath15.TabIndex = 3075
        Me.txtJMailMergePath15.TabStop = False
        '
        'cmdJBrowse15
        '
        Me.cmdJBrowse15.AutoSize = True
        Me.cmdJBrowse15.BackColor = System.Drawing.SystemColors.Control
        Me.cmdJBrowse15.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdJBrowse15.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdJBrowse15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdJBrowse15.Location = New System.Drawing.Point(800, 91)
        Me.cmdJBrowse15.Name = "cmdJBrowse15"
        Me.cmdJBrowse15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdJBrowse15.Size = New System.Drawing.Size(77, 26)
        Me.cmdJBrowse15.TabIndex = 3074
        Me.cmdJBrowse15.Text = "Browse"
        Me.cmdJBrowse15.UseVisualStyleBackColor = True
        '
        'txtJMailMerge25
        '
        Me.txtJMailMerge25.AcceptsReturn = True
        Me.txtJMailMerge25.BackColor = System.Drawing.SystemColors.Window
        Me.txtJMailMerge25.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtJMailMerge25.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtJMailMerge25.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtJMailMerge25.Location = New System.Drawing.Point(102, 400)
        Me.txtJMailMerge25.MaxLength = 28
        Me.txtJMailMerge25.Name = "txtJMailMerge25"
        Me.txtJMailMerge25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtJMailMerge25.Size = New System.Drawing.Size(230, 22)
        Me.txtJMailMerge25.TabIndex = 20
        '
        'Label496
        '
        Me.Label496.BackColor = System.Drawing.Color.Transparent
        Me.Label496.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label496.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label496.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label496.Location = New System.Drawing.Point(10, 403)
        Me.Label496.Name = "Label496"
        Me.Label496.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label496.Size = New System.Drawing.Size(88, 17)
        Me.Label496.TabIndex = 3073
        Me.Label496.Text = "Document 25:"
        Me.Label496.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtJMailMerge15
        '
        Me.txtJMailMerge15.AcceptsReturn = True
        Me.txtJMailMerge15.BackColor = System.Drawing.SystemColors.Window
        Me.txtJMailMerge15.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtJMailMerge15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtJMailMerge15.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtJMailMerge15.Location = New System.Drawing.Point(102, 92)
        Me.txtJMailMerge15.MaxLength = 28
        Me.txtJMailMerge15.Name = "txtJMailMerge15"
        Me.txtJMailMerge15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtJMailMerge15.Size = New System.Drawing.Size(230, 22)
        Me.txtJMailMerge15.TabIndex = 0
        '
        'txtJMailMerge24
        '
        Me.txtJMailMerge24.AcceptsReturn = True
        Me.txtJMailMerge24.BackColor = System.Drawing.SystemColors.Window
        Me.txtJMailMerge24.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtJMailMerge24.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtJMailMerge24.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtJMailMerge24.Location = New System.Drawing.Point(102, 374)
        Me.txtJMailMerge24.MaxLength = 28
        Me.txtJMailMerge24.Name = "txtJMailMerge24"
        Me.txtJMailMerge24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtJMailMerge24.Size = New System.Drawing.Size(230, 22)
        Me.txtJMailMerge24.TabIndex = 18
        '
        'Label497
        '
        Me.Label497.BackColor = System.Drawing.Color.Transparent
        Me.Label497.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label497.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label497.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label497.Location = New System.Drawing.Point(10, 249)
        Me.Label497.Name = "Label497"
        Me.Label497.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label497.Size = New System.Drawing.Size(88, 17)
        Me.Label497.TabIndex = 396
        Me.Label497.Text = "Document 19:"
        Me.Label497.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label498
        '
        Me.Label498.BackColor = System.Drawing.Color.Transparent
        Me.Label498.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label498.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label498.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label498.Location = New System.Drawing.Point(102, 59)
        Me.Label498.Name = "Label498"
        Me.Label498.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label498.Size = New System.Drawing.Size(198, 26)
        Me.Label498.TabIndex = 389
        Me.Label498.Text = "Document Name"
        Me.Label498.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label499
        '
        Me.Label499.BackColor = System.Drawing.Color.Transparent
        Me.Label499.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label499.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label499.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label499.Location = New System.Drawing.Point(10, 326)
        Me.Label499.Name = "Label499"
        Me.Label499.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label499.Size = New System.Drawing.Size(88, 17)
        Me.Label499.TabIndex = 391
        Me.Label499.Text = "Document 22:"
        Me.Label499.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label500
        '
        Me.Label500.BackColor = System.Drawing.Color.Transparent
        Me.Label500.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label500.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label500.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label500.Location = New System.Drawing.Point(10, 300)
        Me.Label500.Name = "Label500"
        Me.Label500.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label500.Size = New System.Drawing.Size(88, 17)
        Me.Label500.TabIndex = 392
        Me.Label500.Text = "Document 21:"
        Me.Label500.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label501
        '
        Me.Label501.BackColor = System.Drawing.Color.Transparent
        Me.Label501.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label501.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label501.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label501.Location = New System.Drawing.Point(10, 275)
        Me.Label501.Name = "Label501"
        Me.Label501.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label501.Size = New System.Drawing.Size(88, 17)
        Me.Label501.TabIndex = 395
        Me.Label501.Text = "Document 20:"
        Me.Label501.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label502
        '
        Me.Label502.BackColor = System.Drawing.Color.Transparent
        Me.Label502.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label502.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label502.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label502.Location = New System.Drawing.Point(10, 223)
        Me.Label502.Name = "Label502"
        Me.Label502.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label502.Size = New System.Drawing.Size(88, 17)
        Me.Label502.TabIndex = 397
        Me.Label502.Text = "Document 18:"
        Me.Label502.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label503
        '
        Me.Label503.BackColor = System.Drawing.Color.Transparent
        Me.Label503.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label503.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label503.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label503.Location = New System.Drawing.Point(10, 147)
        Me.Label503.Name = "Label503"
        Me.Label503.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label503.Size = New System.Drawing.Size(88, 17)
        Me.Label503.TabIndex = 398
        Me.Label503.Text = "Document 17:"
        Me.Label503.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label504
        '
        Me.Label504.BackColor = System.Drawing.Color.Transparent
        Me.Label504.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label504.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label504.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label504.Location = New System.Drawing.Point(10, 377)
        Me.Label504.Name = "Label504"
        Me.Label504.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label504.Size = New System.Drawing.Size(88, 17)
        Me.Label504.TabIndex = 399
        Me.Label504.Text = "Document 24:"
        Me.Label504.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label505
        '
        Me.Label505.BackColor = System.Drawing.Color.Transparent
        Me.Label505.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label505.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label505.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label505.Location = New System.Drawing.Point(10, 96)
        Me.Label505.Name = "Label505"
        Me.Label505.Size = New System.Drawing.Size(88, 17)
        Me.Label505.TabIndex = 400
        Me.Label505.Text = "Document 15:"
        Me.Label505.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label506
        '
        Me.Label506.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label506.Location = New System.Drawing.Point(2, 49)
        Me.Label506.Name = "Label506"
        Me.Label506.Size = New System.Drawing.Size(3, 403)
        Me.Label506.TabIndex = 404
        '
        'Label507
        '
        Me.Label507.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label507.Location = New System.Drawing.Point(961, 49)
        Me.Label507.Name = "Label507"
        Me.Label507.Size = New System.Drawing.Size(3, 403)
        Me.Label507.TabIndex = 403
        '
        'Label508
        '
        Me.Label508.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label508.Location = New System.Drawing.Point(2, 49)
        Me.Label508.Name = "Label508"
        Me.Label508.Size = New System.Drawing.Size(962, 3)
        Me.Label508.TabIndex = 402
        '
        'Label509
        '
        Me.Label509.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label509.Location = New System.Drawing.Point(2, 450)
        Me.Label509.Name = "Label509"
        Me.Label509.Size = New System.Drawing.Size(962, 3)
        Me.Label509.TabIndex = 401
        '
        'txtJMailMerge22
        '
        Me.txtJMailMerge22.AcceptsReturn = True
        Me.txtJMailMerge22.BackColor = System.Drawing.SystemColors.Window
        Me.txtJMailMerge22.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtJMailMerge22.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtJMailMerge22.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtJMailMerge22.Location = New System.Drawing.Point(102, 323)
        Me.txtJMailMerge22.MaxLength = 28
        Me.txtJMailMerge22.Name = "txtJMailMerge22"
        Me.txtJMailMerge22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtJMailMerge22.Size = New System.Drawing.Size(230, 22)
        Me.txtJMailMerge22.TabIndex = 14
        '
        'txtJMailMerge21
        '
        Me.txtJMailMerge21.AcceptsReturn = True
        Me.txtJMailMerge21.BackColor = System.Drawing.SystemColors.Window
        Me.txtJMailMerge21.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtJMailMerge21.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtJMailMerge21.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtJMailMerge21.Location = New System.Drawing.Point(102, 297)
        Me.txtJMailMerge21.MaxLength = 28
        Me.txtJMailMerge21.Name = "txtJMailMerge21"
        Me.txtJMailMerge21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtJMailMerge21.Size = New System.Drawing.Size(230, 22)
        Me.txtJMailMerge21.TabIndex = 12
        '
        'Label510
        '
        Me.Label510.AutoSize = True
        Me.Label510.BackColor = System.Drawing.Color.Transparent
        Me.Label510.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label510.Location = New System.Drawing.Point(736, 64)
        Me.Label510.Name = "Label510"
        Me.Label510.Size = New System.Drawing.Size(206, 16)
        Me.Label510.TabIndex = 3013
        Me.Label510.Text = "Select Mail Merge Document"
        Me.Label510.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtJMailMerge20
        '
        Me.txtJMailMerge20.AcceptsReturn = True
        Me.txtJMailMerge20.BackColor = System.Drawing.SystemColors.Window
        Me.txtJMailMerge20.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtJMailMerge20.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtJMailMerge20.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtJMailMerge20.Location = New System.Drawing.Point(102, 271)
        Me.txtJMailMerge20.MaxLength = 28
        Me.txtJMailMerge20.Name = "txtJMailMerge20"
        Me.txtJMailMerge20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtJMailMerge20.Size = New System.Drawing.Size(230, 22)
        Me.txtJMailMerge20.TabIndex = 10
        '
        'txtJMailMerge19
        '
        Me.txtJMailMerge19.AcceptsReturn = True
        Me.txtJMailMerge19.BackColor = System.Drawing.SystemColors.Window
        Me.txtJMailMerge19.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtJMailMerge19.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtJMailMerge19.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtJMailMerge19.Location = New System.Drawing.Point(102, 246)
        Me.txtJMailMerge19.MaxLength = 28
        Me.txtJMailMerge19.Name = "txtJMailMerge19"
        Me.txtJMailMerge19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtJMailMerge19.Size = New System.Drawing.Size(230, 22)
        Me.txtJMailMerge19.TabIndex = 8
        '
        'txtJMailMerge18
        '
        Me.txtJMailMerge18.AcceptsReturn = True
        Me.txtJMailMerge18.BackColor = System.Drawing.SystemColors.Window
        Me.txtJMailMerge18.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtJMailMerge18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtJMailMerge18.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtJMailMerge18.Location = New System.Drawing.Point(102, 220)
        Me.txtJMailMerge18.MaxLength = 28
        Me.txtJMailMerge18.Name = "txtJMailMerge18"
        Me.txtJMailMerge18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtJMailMerge18.Size = New System.Drawing.Size(230, 22)
        Me.txtJMailMerge18.TabIndex = 6
        '
        'txtJMailMerge17
        '
        Me.txtJMailMerge17.AcceptsReturn = True
        Me.txtJMailMerge17.BackColor = System.Drawing.SystemColors.Window
        Me.txtJMailMerge17.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtJMailMerge17.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtJMailMerge17.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtJMailMerge17.Location = New System.Drawing.Point(102, 144)
        Me.txtJMailMerge17.MaxLength = 28
        Me.txtJMailMerge17.Name = "txtJMailMerge17"
        Me.txtJMailMerge17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtJMailMerge17.Size = New System.Drawing.Size(230, 22)
        Me.txtJMailMerge17.TabIndex = 4
        '
        'txtJMailMerge16
        '
        Me.txtJMailMerge16.AcceptsReturn = True
        Me.txtJMailMerge16.BackColor = System.Drawing.SystemColors.Window
        Me.txtJMailMerge16.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtJMailMerge16.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtJMailMerge16.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtJMailMerge16.Location = New System.Drawing.Point(102, 118)
        Me.txtJMailMerge16.MaxLength = 28
        Me.txtJMailMerge16.Name = "txtJMailMerge16"
    End Sub
End Class
