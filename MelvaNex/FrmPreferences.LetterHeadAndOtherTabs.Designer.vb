Partial Class FrmPreferences
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPreferences))
        Me.txtStatusName3.TabIndex = 674
        Me.txtStatusName3.TabStop = False
        Me.cmdStatusDelete4.BackColor = System.Drawing.SystemColors.Control
        Me.cmdStatusDelete4.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdStatusDelete4.Enabled = False
        Me.cmdStatusDelete4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdStatusDelete4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdStatusDelete4.Location = New System.Drawing.Point(690, 177)
        Me.cmdStatusDelete4.Name = "cmdStatusDelete4"
        Me.cmdStatusDelete4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdStatusDelete4.Size = New System.Drawing.Size(83, 31)
        Me.cmdStatusDelete4.TabIndex = 673
        Me.cmdStatusDelete4.TabStop = False
        Me.cmdStatusDelete4.Text = "Delete"
        Me.cmdStatusDelete4.UseVisualStyleBackColor = True
        '
        'cmdStatusDelete3
        '
        Me.cmdStatusDelete3.BackColor = System.Drawing.SystemColors.Control
        Me.cmdStatusDelete3.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdStatusDelete3.Enabled = False
        Me.cmdStatusDelete3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdStatusDelete3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdStatusDelete3.Location = New System.Drawing.Point(202, 177)
        Me.cmdStatusDelete3.Name = "cmdStatusDelete3"
        Me.cmdStatusDelete3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdStatusDelete3.Size = New System.Drawing.Size(83, 31)
        Me.cmdStatusDelete3.TabIndex = 672
        Me.cmdStatusDelete3.TabStop = False
        Me.cmdStatusDelete3.Text = "Delete"
        Me.cmdStatusDelete3.UseVisualStyleBackColor = True
        '
        'cmdStatusNew4
        '
        Me.cmdStatusNew4.BackColor = System.Drawing.SystemColors.Control
        Me.cmdStatusNew4.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdStatusNew4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdStatusNew4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdStatusNew4.Location = New System.Drawing.Point(568, 177)
        Me.cmdStatusNew4.Name = "cmdStatusNew4"
        Me.cmdStatusNew4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdStatusNew4.Size = New System.Drawing.Size(83, 31)
        Me.cmdStatusNew4.TabIndex = 671
        Me.cmdStatusNew4.TabStop = False
        Me.cmdStatusNew4.Text = "New"
        Me.cmdStatusNew4.UseVisualStyleBackColor = True
        '
        'cmdStatusSave4
        '
        Me.cmdStatusSave4.BackColor = System.Drawing.SystemColors.Control
        Me.cmdStatusSave4.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdStatusSave4.Enabled = False
        Me.cmdStatusSave4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdStatusSave4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdStatusSave4.Location = New System.Drawing.Point(812, 177)
        Me.cmdStatusSave4.Name = "cmdStatusSave4"
        Me.cmdStatusSave4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdStatusSave4.Size = New System.Drawing.Size(83, 31)
        Me.cmdStatusSave4.TabIndex = 670
        Me.cmdStatusSave4.TabStop = False
        Me.cmdStatusSave4.Text = "Save"
        Me.cmdStatusSave4.UseVisualStyleBackColor = True
        '
        'cmdStatusNew3
        '
        Me.cmdStatusNew3.BackColor = System.Drawing.SystemColors.Control
        Me.cmdStatusNew3.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdStatusNew3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdStatusNew3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdStatusNew3.Location = New System.Drawing.Point(80, 177)
        Me.cmdStatusNew3.Name = "cmdStatusNew3"
        Me.cmdStatusNew3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdStatusNew3.Size = New System.Drawing.Size(83, 31)
        Me.cmdStatusNew3.TabIndex = 669
        Me.cmdStatusNew3.TabStop = False
        Me.cmdStatusNew3.Text = "New"
        Me.cmdStatusNew3.UseVisualStyleBackColor = True
        '
        'cmdStatusSave3
        '
        Me.cmdStatusSave3.BackColor = System.Drawing.SystemColors.Control
        Me.cmdStatusSave3.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdStatusSave3.Enabled = False
        Me.cmdStatusSave3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdStatusSave3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdStatusSave3.Location = New System.Drawing.Point(324, 177)
        Me.cmdStatusSave3.Name = "cmdStatusSave3"
        Me.cmdStatusSave3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdStatusSave3.Size = New System.Drawing.Size(83, 31)
        Me.cmdStatusSave3.TabIndex = 668
        Me.cmdStatusSave3.TabStop = False
        Me.cmdStatusSave3.Text = "Save"
        Me.cmdStatusSave3.UseVisualStyleBackColor = True
        '
        'Label152
        '
        Me.Label152.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label152.Location = New System.Drawing.Point(488, 29)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(3, 455)
        Me.Label152.TabIndex = 667
        '
        'Label153
        '
        Me.Label153.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label153.Location = New System.Drawing.Point(508, 14)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(453, 111)
        Me.Label153.TabIndex = 666
        Me.Label153.Text = "Below is a list of ‘Collection Account Types’ that appear on the Account Screen (" &
    "Debt/Exam/Print tab)."
        Me.Label153.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label207
        '
        Me.Label207.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label207.Location = New System.Drawing.Point(17, 14)
        Me.Label207.Name = "Label207"
        Me.Label207.Size = New System.Drawing.Size(453, 111)
        Me.Label207.TabIndex = 665
        Me.Label207.Text = "Below is a list of ‘Judgment Types’ that appear on the Account Screen (Debt/Exam/" &
    "Print tab)."
        Me.Label207.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lstStatus4
        '
        Me.lstStatus4.BackColor = System.Drawing.SystemColors.Window
        Me.lstStatus4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstStatus4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstStatus4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstStatus4.ItemHeight = 16
        Me.lstStatus4.Location = New System.Drawing.Point(568, 220)
        Me.lstStatus4.Name = "lstStatus4"
        Me.lstStatus4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstStatus4.Size = New System.Drawing.Size(327, 260)
        Me.lstStatus4.Sorted = True
        Me.lstStatus4.TabIndex = 664
        Me.lstStatus4.TabStop = False
        '
        'lstStatus3
        '
        Me.lstStatus3.BackColor = System.Drawing.SystemColors.Window
        Me.lstStatus3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstStatus3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstStatus3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstStatus3.ItemHeight = 16
        Me.lstStatus3.Location = New System.Drawing.Point(80, 220)
        Me.lstStatus3.Name = "lstStatus3"
        Me.lstStatus3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstStatus3.Size = New System.Drawing.Size(327, 260)
        Me.lstStatus3.Sorted = True
        Me.lstStatus3.TabIndex = 663
        Me.lstStatus3.TabStop = False
        '
        'Label232
        '
        Me.Label232.BackColor = System.Drawing.Color.Transparent
        Me.Label232.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label232.ForeColor = System.Drawing.Color.Red
        Me.Label232.Location = New System.Drawing.Point(2, 236)
        Me.Label232.Name = "Label232"
        Me.Label232.Size = New System.Drawing.Size(974, 30)
        Me.Label232.TabIndex = 1681
        Me.Label232.Text = "You Need an Internet Connection to Use This Feature!"
        Me.Label232.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabCollectionLetters
        '
        Me.TabCollectionLetters.BackColor = System.Drawing.Color.Transparent
        Me.TabCollectionLetters.BackgroundImage = My.Resources.Resources.lgrey016
        Me.TabCollectionLetters.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabCollectionLetters.Controls.Add(Me.cmdGoLetters)
        Me.TabCollectionLetters.Controls.Add(Me.cmdSaveGoLetters)
        Me.TabCollectionLetters.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabCollectionLetters.Location = New System.Drawing.Point(4, 109)
        Me.TabCollectionLetters.Name = "TabCollectionLetters"
        Me.TabCollectionLetters.Size = New System.Drawing.Size(976, 502)
        Me.TabCollectionLetters.TabIndex = 2
        Me.TabCollectionLetters.Text = "  Letters and Documents  "
        Me.TabCollectionLetters.UseVisualStyleBackColor = True
        '
        'cmdGoLetters
        '
        Me.cmdGoLetters.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGoLetters.Location = New System.Drawing.Point(300, 223)
        Me.cmdGoLetters.Name = "cmdGoLetters"
        Me.cmdGoLetters.Size = New System.Drawing.Size(374, 52)
        Me.cmdGoLetters.TabIndex = 1
        Me.cmdGoLetters.TabStop = False
        Me.cmdGoLetters.Text = "Just Go To Letters Screen"
        Me.cmdGoLetters.UseVisualStyleBackColor = True
        '
        'cmdSaveGoLetters
        '
        Me.cmdSaveGoLetters.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSaveGoLetters.Location = New System.Drawing.Point(302, 123)
        Me.cmdSaveGoLetters.Name = "cmdSaveGoLetters"
        Me.cmdSaveGoLetters.Size = New System.Drawing.Size(374, 52)
        Me.cmdSaveGoLetters.TabIndex = 0
        Me.cmdSaveGoLetters.TabStop = False
        Me.cmdSaveGoLetters.Text = "Save First / Go To Letters Screen"
        Me.cmdSaveGoLetters.UseVisualStyleBackColor = True
        '
        'TabLetterHead
        '
        Me.TabLetterHead.BackgroundImage = My.Resources.Resources.lgrey016
        Me.TabLetterHead.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabLetterHead.Controls.Add(Me.pnlLetterHeads)
        Me.TabLetterHead.Controls.Add(Me.Label399)
        Me.TabLetterHead.Location = New System.Drawing.Point(4, 109)
        Me.TabLetterHead.Name = "TabLetterHead"
        Me.TabLetterHead.Size = New System.Drawing.Size(976, 502)
        Me.TabLetterHead.TabIndex = 24
        Me.TabLetterHead.Text = "  Letter Headers  "
        Me.TabLetterHead.UseVisualStyleBackColor = True
        '
        'pnlLetterHeads
        '
        Me.pnlLetterHeads.BackColor = System.Drawing.Color.Transparent
        Me.pnlLetterHeads.BackgroundImage = My.Resources.Resources.lgrey016
        Me.pnlLetterHeads.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlLetterHeads.Controls.Add(Me.Label384)
        Me.pnlLetterHeads.Controls.Add(Me.Label386)
        Me.pnlLetterHeads.Controls.Add(Me.txtAddress1LH)
        Me.pnlLetterHeads.Controls.Add(Me.Label385)
        Me.pnlLetterHeads.Controls.Add(Me.txtAddress2LH)
        Me.pnlLetterHeads.Controls.Add(Me.CboDefaultHeader)
        Me.pnlLetterHeads.Controls.Add(Me.Label288)
        Me.pnlLetterHeads.Controls.Add(Me.txtContactLH)
        Me.pnlLetterHeads.Controls.Add(Me.txtHeaderName)
        Me.pnlLetterHeads.Controls.Add(Me.txtPhoneLH)
        Me.pnlLetterHeads.Controls.Add(Me.cmdSaveHeader)
        Me.pnlLetterHeads.Controls.Add(Me.txtWebsiteLH)
        Me.pnlLetterHeads.Controls.Add(Me.lstLetterHeaders)
        Me.pnlLetterHeads.Controls.Add(Me.Label289)
        Me.pnlLetterHeads.Controls.Add(Me.cmdNewHeader)
        Me.pnlLetterHeads.Controls.Add(Me.txtCoNameLH)
        Me.pnlLetterHeads.Controls.Add(Me.cmdDeleteHeader)
        Me.pnlLetterHeads.Controls.Add(Me.Label291)
        Me.pnlLetterHeads.Controls.Add(Me.Label286)
        Me.pnlLetterHeads.Controls.Add(Me.Label287)
        Me.pnlLetterHeads.Controls.Add(Me.Label292)
        Me.pnlLetterHeads.Controls.Add(Me.Label290)
        Me.pnlLetterHeads.Controls.Add(Me.txtEnvelopeReturnName)
        Me.pnlLetterHeads.Controls.Add(Me.Label249)
        Me.pnlLetterHeads.Location = New System.Drawing.Point(1, 1)
        Me.pnlLetterHeads.Name = "pnlLetterHeads"
        Me.pnlLetterHeads.Size = New System.Drawing.Size(970, 521)
        Me.pnlLetterHeads.TabIndex = 1253
        '
        'Label384
        '
        Me.Label384.AutoSize = True
        Me.Label384.BackColor = System.Drawing.Color.Transparent
        Me.Label384.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label384.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label384.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label384.Location = New System.Drawing.Point(12, 15)
        Me.Label384.Name = "Label384"
        Me.Label384.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label384.Size = New System.Drawing.Size(122, 15)
        Me.Label384.TabIndex = 674
        Me.Label384.Text = "Letter Header Name:"
        Me.Label384.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label386
        '
        Me.Label386.BackColor = System.Drawing.Color.Transparent
        Me.Label386.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label386.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label386.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label386.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label386.Location = New System.Drawing.Point(12, 426)
        Me.Label386.Name = "Label386"
        Me.Label386.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label386.Size = New System.Drawing.Size(929, 66)
        Me.Label386.TabIndex = 1252
        Me.Label386.Text = resources.GetString("Label386.Text")
        Me.Label386.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtAddress1LH
        '
        Me.txtAddress1LH.AcceptsReturn = True
        Me.txtAddress1LH.BackColor = System.Drawing.SystemColors.Window
        Me.txtAddress1LH.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAddress1LH.Enabled = False
        Me.txtAddress1LH.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress1LH.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAddress1LH.Location = New System.Drawing.Point(12, 193)
        Me.txtAddress1LH.MaxLength = 60
        Me.txtAddress1LH.Name = "txtAddress1LH"
        Me.txtAddress1LH.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAddress1LH.Size = New System.Drawing.Size(406, 22)
        Me.txtAddress1LH.TabIndex = 3
        '
        'Label385
        '
        Me.Label385.AutoSize = True
        Me.Label385.BackColor = System.Drawing.Color.Transparent
        Me.Label385.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label385.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label385.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label385.Location = New System.Drawing.Point(534, 322)
        Me.Label385.Name = "Label385"
        Me.Label385.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label385.Size = New System.Drawing.Size(332, 15)
        Me.Label385.TabIndex = 1251
        Me.Label385.Text = "If you delete a Letter Head, this is the one that will replace it."
        Me.Label385.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAddress2LH
        '
        Me.txtAddress2LH.AcceptsReturn = True
        Me.txtAddress2LH.BackColor = System.Drawing.SystemColors.Window
        Me.txtAddress2LH.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAddress2LH.Enabled = False
        Me.txtAddress2LH.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress2LH.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAddress2LH.Location = New System.Drawing.Point(12, 243)
        Me.txtAddress2LH.MaxLength = 50
        Me.txtAddress2LH.Name = "txtAddress2LH"
        Me.txtAddress2LH.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAddress2LH.Size = New System.Drawing.Size(406, 22)
        Me.txtAddress2LH.TabIndex = 4
        '
        'CboDefaultHeader
        '
        Me.CboDefaultHeader.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboDefaultHeader.FormattingEnabled = True
        Me.CboDefaultHeader.Location = New System.Drawing.Point(534, 346)
        Me.CboDefaultHeader.Name = "CboDefaultHeader"
        Me.CboDefaultHeader.Size = New System.Drawing.Size(253, 24)
        Me.CboDefaultHeader.Sorted = True
        Me.CboDefaultHeader.TabIndex = 1250
        Me.CboDefaultHeader.TabStop = False
        '
        'Label288
        '
        Me.Label288.AutoSize = True
        Me.Label288.BackColor = System.Drawing.Color.Transparent
        Me.Label288.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label288.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label288.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label288.Location = New System.Drawing.Point(12, 275)
        Me.Label288.Name = "Label288"
        Me.Label288.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label288.Size = New System.Drawing.Size(94, 15)
        Me.Label288.TabIndex = 646
        Me.Label288.Text = "Phone Number:"
        Me.Label288.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtContactLH
        '
        Me.txtContactLH.AcceptsReturn = True
        Me.txtContactLH.BackColor = System.Drawing.SystemColors.Window
        Me.txtContactLH.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtContactLH.Enabled = False
        Me.txtContactLH.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContactLH.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtContactLH.Location = New System.Drawing.Point(12, 143)
        Me.txtContactLH.MaxLength = 50
        Me.txtContactLH.Name = "txtContactLH"
        Me.txtContactLH.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtContactLH.Size = New System.Drawing.Size(406, 22)
        Me.txtContactLH.TabIndex = 2
        '
        'txtHeaderName
        '
        Me.txtHeaderName.AcceptsReturn = True
        Me.txtHeaderName.BackColor = System.Drawing.SystemColors.Window
        Me.txtHeaderName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHeaderName.Enabled = False
        Me.txtHeaderName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHeaderName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtHeaderName.Location = New System.Drawing.Point(12, 33)
        Me.txtHeaderName.MaxLength = 30
        Me.txtHeaderName.Name = "txtHeaderName"
        Me.txtHeaderName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtHeaderName.Size = New System.Drawing.Size(406, 22)
        Me.txtHeaderName.TabIndex = 0
        '
        'txtPhoneLH
        '
        Me.txtPhoneLH.AcceptsReturn = True
        Me.txtPhoneLH.BackColor = System.Drawing.SystemColors.Window
        Me.txtPhoneLH.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPhoneLH.Enabled = False
        Me.txtPhoneLH.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhoneLH.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPhoneLH.Location = New System.Drawing.Point(12, 293)
        Me.txtPhoneLH.MaxLength = 25
        Me.txtPhoneLH.Name = "txtPhoneLH"
        Me.txtPhoneLH.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPhoneLH.Size = New System.Drawing.Size(130, 22)
        Me.txtPhoneLH.TabIndex = 5
        '
        'cmdSaveHeader
        '
        Me.cmdSaveHeader.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSaveHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSaveHeader.Enabled = False
        Me.cmdSaveHeader.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSaveHeader.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSaveHeader.Location = New System.Drawing.Point(817, 257)
        Me.cmdSaveHeader.Name = "cmdSaveHeader"
        Me.cmdSaveHeader.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSaveHeader.Size = New System.Drawing.Size(83, 31)
        Me.cmdSaveHeader.TabIndex = 669
        Me.cmdSaveHeader.TabStop = False
        Me.cmdSaveHeader.Text = "Save"
        Me.cmdSaveHeader.UseVisualStyleBackColor = True
        '
        'txtWebsiteLH
        '
        Me.txtWebsiteLH.AcceptsReturn = True
        Me.txtWebsiteLH.BackColor = System.Drawing.SystemColors.Window
        Me.txtWebsiteLH.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtWebsiteLH.Enabled = False
        Me.txtWebsiteLH.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWebsiteLH.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtWebsiteLH.Location = New System.Drawing.Point(12, 343)
        Me.txtWebsiteLH.MaxLength = 75
        Me.txtWebsiteLH.Name = "txtWebsiteLH"
        Me.txtWebsiteLH.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtWebsiteLH.Size = New System.Drawing.Size(370, 22)
        Me.txtWebsiteLH.TabIndex = 6
        '
        'lstLetterHeaders
        '
        Me.lstLetterHeaders.BackColor = System.Drawing.SystemColors.Window
        Me.lstLetterHeaders.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstLetterHeaders.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstLetterHeaders.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstLetterHeaders.ItemHeight = 21
        Me.lstLetterHeaders.Location = New System.Drawing.Point(537, 54)
        Me.lstLetterHeaders.Name = "lstLetterHeaders"
        Me.lstLetterHeaders.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstLetterHeaders.Size = New System.Drawing.Size(363, 151)
        Me.lstLetterHeaders.Sorted = True
        Me.lstLetterHeaders.TabIndex = 670
        Me.lstLetterHeaders.TabStop = False
        '
        'Label289
        '
        Me.Label289.AutoSize = True
        Me.Label289.BackColor = System.Drawing.Color.Transparent
        Me.Label289.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label289.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label289.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label289.Location = New System.Drawing.Point(12, 225)
        Me.Label289.Name = "Label289"
        Me.Label289.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label289.Size = New System.Drawing.Size(86, 15)
        Me.Label289.TabIndex = 647
        Me.Label289.Text = "City, State, Zip:"
        Me.Label289.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdNewHeader
        '
        Me.cmdNewHeader.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNewHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdNewHeader.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNewHeader.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdNewHeader.Location = New System.Drawing.Point(677, 257)
        Me.cmdNewHeader.Name = "cmdNewHeader"
        Me.cmdNewHeader.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdNewHeader.Size = New System.Drawing.Size(83, 31)
        Me.cmdNewHeader.TabIndex = 671
        Me.cmdNewHeader.TabStop = False
        Me.cmdNewHeader.Text = "New"
        Me.cmdNewHeader.UseVisualStyleBackColor = True
        '
        'txtCoNameLH
        '
        Me.txtCoNameLH.AcceptsReturn = True
        Me.txtCoNameLH.BackColor = System.Drawing.SystemColors.Window
        Me.txtCoNameLH.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCoNameLH.Enabled = False
        Me.txtCoNameLH.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCoNameLH.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCoNameLH.Location = New System.Drawing.Point(12, 93)
        Me.txtCoNameLH.MaxLength = 50
        Me.txtCoNameLH.Name = "txtCoNameLH"
        Me.txtCoNameLH.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCoNameLH.Size = New System.Drawing.Size(406, 22)
        Me.txtCoNameLH.TabIndex = 1
        '
        'cmdDeleteHeader
        '
        Me.cmdDeleteHeader.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDeleteHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDeleteHeader.Enabled = False
        Me.cmdDeleteHeader.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDeleteHeader.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDeleteHeader.Location = New System.Drawing.Point(537, 257)
        Me.cmdDeleteHeader.Name = "cmdDeleteHeader"
        Me.cmdDeleteHeader.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDeleteHeader.Size = New System.Drawing.Size(83, 31)
        Me.cmdDeleteHeader.TabIndex = 672
        Me.cmdDeleteHeader.TabStop = False
        Me.cmdDeleteHeader.Text = "Delete"
        Me.cmdDeleteHeader.UseVisualStyleBackColor = True
        '
        'Label291
        '
        Me.Label291.AutoSize = True
        Me.Label291.BackColor = System.Drawing.Color.Transparent
        Me.Label291.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label291.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label291.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label291.Location = New System.Drawing.Point(12, 125)
        Me.Label291.Name = "Label291"
        Me.Label291.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label291.Size = New System.Drawing.Size(52, 15)
        Me.Label291.TabIndex = 649
        Me.Label291.Text = "Contact:"
        Me.Label291.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label286
        '
        Me.Label286.BackColor = System.Drawing.Color.Transparent
        Me.Label286.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label286.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label286.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label286.Location = New System.Drawing.Point(537, 18)
        Me.Label286.Name = "Label286"
        Me.Label286.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label286.Size = New System.Drawing.Size(363, 33)
        Me.Label286.TabIndex = 652
        Me.Label286.Text = "Letter Head"
        Me.Label286.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label287
        '
        Me.Label287.AutoSize = True
        Me.Label287.BackColor = System.Drawing.Color.Transparent
        Me.Label287.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label287.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label287.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label287.Location = New System.Drawing.Point(12, 325)
        Me.Label287.Name = "Label287"
        Me.Label287.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label287.Size = New System.Drawing.Size(156, 15)
        Me.Label287.TabIndex = 651
        Me.Label287.Text = "Web Site or Email Address:"
        Me.Label287.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label292
        '
        Me.Label292.AutoSize = True
        Me.Label292.BackColor = System.Drawing.Color.Transparent
        Me.Label292.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label292.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label292.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label292.Location = New System.Drawing.Point(12, 75)
        Me.Label292.Name = "Label292"
        Me.Label292.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label292.Size = New System.Drawing.Size(312, 15)
        Me.Label292.TabIndex = 650
        Me.Label292.Text = "Company Name:      * This section is for your letter Head"
        Me.Label292.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label290
        '
        Me.Label290.AutoSize = True
        Me.Label290.BackColor = System.Drawing.Color.Transparent
        Me.Label290.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label290.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label290.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label290.Location = New System.Drawing.Point(12, 175)
        Me.Label290.Name = "Label290"
        Me.Label290.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label290.Size = New System.Drawing.Size(56, 15)
        Me.Label290.TabIndex = 14
        Me.Label290.Text = "Address:"
        Me.Label290.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtEnvelopeReturnName
        '
        Me.txtEnvelopeReturnName.AcceptsReturn = True
        Me.txtEnvelopeReturnName.BackColor = System.Drawing.SystemColors.Window
        Me.txtEnvelopeReturnName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEnvelopeReturnName.Enabled = False
        Me.txtEnvelopeReturnName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEnvelopeReturnName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEnvelopeReturnName.Location = New System.Drawing.Point(12, 393)
        Me.txtEnvelopeReturnName.MaxLength = 50
        Me.txtEnvelopeReturnName.Name = "txtEnvelopeReturnName"
        Me.txtEnvelopeReturnName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEnvelopeReturnName.Size = New System.Drawing.Size(387, 22)
        Me.txtEnvelopeReturnName.TabIndex = 7
        '
        'Label249
        '
        Me.Label249.AutoSize = True
        Me.Label249.BackColor = System.Drawing.Color.Transparent
        Me.Label249.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label249.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label249.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label249.Location = New System.Drawing.Point(12, 375)
        Me.Label249.Name = "Label249"
        Me.Label249.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label249.Size = New System.Drawing.Size(395, 15)
        Me.Label249.TabIndex = 630
        Me.Label249.Text = "This is your return address name that debtors will see on the envelope."
        Me.Label249.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label399
        '
        Me.Label399.BackColor = System.Drawing.Color.Transparent
        Me.Label399.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label399.ForeColor = System.Drawing.Color.Red
        Me.Label399.Location = New System.Drawing.Point(1, 234)
        Me.Label399.Name = "Label399"
        Me.Label399.Size = New System.Drawing.Size(970, 30)
        Me.Label399.TabIndex = 1681
        Me.Label399.Text = "You Need an Internet Connection to Use This Feature!"
        Me.Label399.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabOther
        '
        Me.TabOther.BackColor = System.Drawing.Color.Transparent
        Me.TabOther.BackgroundImage = My.Resources.Resources.lgrey016
        Me.TabOther.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabOther.Controls.Add(Me.pnlOther)
        Me.TabOther.Controls.Add(Me.Label403)
        Me.TabOther.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabOther.Location = New System.Drawing.Point(4, 109)
        Me.TabOther.Name = "TabOther"
        Me.TabOther.Size = New System.Drawing.Size(976, 502)
        Me.TabOther.TabIndex = 7
        Me.TabOther.Text = "  Other  "
        Me.TabOther.UseVisualStyleBackColor = True
        '
        'pnlOther
        '
        Me.pnlOther.BackgroundImage = My.Resources.Resources.lgrey016
        Me.pnlOther.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlOther.Controls.Add(Me.Label38)
        Me.pnlOther.Controls.Add(Me.lblJDMonthly)
        Me.pnlOther.Controls.Add(Me.Label243)
        Me.pnlOther.Controls.Add(Me.lblGarnisheeMonthly)
        Me.pnlOther.Controls.Add(Me.cboJDMonthly)
        Me.pnlOther.Controls.Add(Me.cboGarnisheeMonthly)
        Me.pnlOther.Controls.Add(Me.Label380)
        Me.pnlOther.Controls.Add(Me.Label381)
        Me.pnlOther.Controls.Add(Me.chkDontVerify)
        Me.pnlOther.Controls.Add(Me.Label319)
        Me.pnlOther.Controls.Add(Me.cboListDefault)
        Me.pnlOther.Controls.Add(Me.txtSettlement)
        Me.pnlOther.Controls.Add(Me.txtColCaseNumberPrefix)
        Me.pnlOther.Controls.Add(Me.Label254)
        Me.pnlOther.Controls.Add(Me.Label166)
        Me.pnlOther.Controls.Add(Me.cboPayAsYouGo)
        Me.pnlOther.Controls.Add(Me.txtAccountClosed)
        Me.pnlOther.Controls.Add(Me.cboJDStatementofAccount)
        Me.pnlOther.Controls.Add(Me.Label168)
        Me.pnlOther.Controls.Add(Me.Label167)
        Me.pnlOther.Controls.Add(Me.txtAccountPurged)
        Me.pnlOther.Controls.Add(Me.cmdDeleteCreditors)
        Me.pnlOther.Controls.Add(Me.Label169)
        Me.pnlOther.Controls.Add(Me.cboJCPayments)
        Me.pnlOther.Controls.Add(Me.txtJDPurged)
        Me.pnlOther.Controls.Add(Me.cmdDeleteDebtors)
        Me.pnlOther.Controls.Add(Me.Label170)
        Me.pnlOther.Controls.Add(Me.lblPayAsYouGo)
        Me.pnlOther.Controls.Add(Me.txtVerifyDays)
        Me.pnlOther.Controls.Add(Me.lblJDStatementofAccount)
        Me.pnlOther.Controls.Add(Me.Label171)
        Me.pnlOther.Controls.Add(Me.lblJCMonthlyStatement)
        Me.pnlOther.Controls.Add(Me.Label175)
        Me.pnlOther.Controls.Add(Me.Label242)
        Me.pnlOther.Controls.Add(Me.Label252)
        Me.pnlOther.Controls.Add(Me.lblJCPayments)
        Me.pnlOther.Controls.Add(Me.cmdDeleteAccounts)
        Me.pnlOther.Controls.Add(Me.Label253)
        Me.pnlOther.Controls.Add(Me.lblJCStatusReport)
        Me.pnlOther.Controls.Add(Me.cboJCStatusReport)
        Me.pnlOther.Controls.Add(Me.txtExpiringAgreement)
        Me.pnlOther.Controls.Add(Me.Label255)
        Me.pnlOther.Controls.Add(Me.cboJCStatementofAccount)
        Me.pnlOther.Controls.Add(Me.Label177)
        Me.pnlOther.Controls.Add(Me.lblJCStatementofAccount)
        Me.pnlOther.Controls.Add(Me.Label246)
        Me.pnlOther.Controls.Add(Me.txtExpiringSOL)
        Me.pnlOther.Controls.Add(Me.Label244)
        Me.pnlOther.Controls.Add(Me.Label245)
        Me.pnlOther.Controls.Add(Me.Label178)
        Me.pnlOther.Controls.Add(Me.cboJCMonthlyStatement)
        Me.pnlOther.Location = New System.Drawing.Point(1, 1)
        Me.pnlOther.Name = "pnlOther"
        Me.pnlOther.Size = New System.Drawing.Size(970, 521)
        Me.pnlOther.TabIndex = 3031
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(85, 28)
        Me.Label38.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(45, 13)
        Me.Label38.TabIndex = 3031
        Me.Label38.Text = "Label38"
        Me.Label38.Visible = False
        '
        'lblJDMonthly
        '
        Me.lblJDMonthly.BackColor = System.Drawing.SystemColors.Info
        Me.lblJDMonthly.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJDMonthly.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJDMonthly.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJDMonthly.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJDMonthly.Location = New System.Drawing.Point(17, 67)
        Me.lblJDMonthly.Name = "lblJDMonthly"
        Me.lblJDMonthly.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJDMonthly.Size = New System.Drawing.Size(27, 22)
        Me.lblJDMonthly.TabIndex = 3030
        Me.lblJDMonthly.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblJDMonthly.Visible = False
        '
        'Label243
        '
        Me.Label243.BackColor = System.Drawing.Color.Transparent
        Me.Label243.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label243.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label243.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label243.Location = New System.Drawing.Point(17, 107)
        Me.Label243.Name = "Label243"
        Me.Label243.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label243.Size = New System.Drawing.Size(355, 15)
        Me.Label243.TabIndex = 677
        Me.Label243.Text = "Creditor Statment Used On Payment Tab - Pay As You Go:"
        Me.Label243.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGarnisheeMonthly
        '
        Me.lblGarnisheeMonthly.BackColor = System.Drawing.SystemColors.Info
        Me.lblGarnisheeMonthly.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblGarnisheeMonthly.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblGarnisheeMonthly.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGarnisheeMonthly.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGarnisheeMonthly.Location = New System.Drawing.Point(17, 67)
        Me.lblGarnisheeMonthly.Name = "lblGarnisheeMonthly"
        Me.lblGarnisheeMonthly.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblGarnisheeMonthly.Size = New System.Drawing.Size(27, 22)
        Me.lblGarnisheeMonthly.TabIndex = 3029
        Me.lblGarnisheeMonthly.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblGarnisheeMonthly.Visible = False
        '
        'cboJDMonthly
        '
        Me.cboJDMonthly.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboJDMonthly.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboJDMonthly.FormattingEnabled = True
        Me.cboJDMonthly.Items.AddRange(New Object() {"Statement - Style 1", "Statement - Custom Header; Style 1"})
        Me.cboJDMonthly.Location = New System.Drawing.Point(17, 452)
        Me.cboJDMonthly.Name = "cboJDMonthly"
        Me.cboJDMonthly.Size = New System.Drawing.Size(340, 23)
        Me.cboJDMonthly.TabIndex = 3027
        Me.cboJDMonthly.TabStop = False
        '
        'cboGarnisheeMonthly
        '
        Me.cboGarnisheeMonthly.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGarnisheeMonthly.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboGarnisheeMonthly.FormattingEnabled = True
        Me.cboGarnisheeMonthly.Items.AddRange(New Object() {"Statement - Style 1", "Statement - Custom Header; Style 1"})
        Me.cboGarnisheeMonthly.Location = New System.Drawing.Point(17, 405)
        Me.cboGarnisheeMonthly.Name = "cboGarnisheeMonthly"
        Me.cboGarnisheeMonthly.Size = New System.Drawing.Size(340, 23)
        Me.cboGarnisheeMonthly.TabIndex = 3026
        Me.cboGarnisheeMonthly.TabStop = False
        '
        'Label380
        '
        Me.Label380.BackColor = System.Drawing.Color.Transparent
        Me.Label380.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label380.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label380.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label380.Location = New System.Drawing.Point(17, 389)
        Me.Label380.Name = "Label380"
        Me.Label380.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label380.Size = New System.Drawing.Size(355, 15)
        Me.Label380.TabIndex = 3024
        Me.Label380.Text = "Monthly Statement to Garnishees"
        Me.Label380.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label381
        '
        Me.Label381.BackColor = System.Drawing.Color.Transparent
        Me.Label381.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label381.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label381.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label381.Location = New System.Drawing.Point(17, 436)
        Me.Label381.Name = "Label381"
        Me.Label381.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label381.Size = New System.Drawing.Size(355, 15)
        Me.Label381.TabIndex = 3025
        Me.Label381.Text = "Monthly Statement to Debtors"
        Me.Label381.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkDontVerify
        '
        Me.chkDontVerify.AutoSize = True
        Me.chkDontVerify.BackColor = System.Drawing.Color.Transparent
        Me.chkDontVerify.Location = New System.Drawing.Point(621, 466)
        Me.chkDontVerify.Name = "chkDontVerify"
        Me.chkDontVerify.Size = New System.Drawing.Size(311, 17)
        Me.chkDontVerify.TabIndex = 3023
        Me.chkDontVerify.TabStop = False
        Me.chkDontVerify.Text = "Don't verify addresses for DEAD END or WELFARE Debtors"
        Me.chkDontVerify.UseVisualStyleBackColor = False
        '
        'Label319
        '
        Me.Label319.AutoSize = True
        Me.Label319.BackColor = System.Drawing.Color.Transparent
        Me.Label319.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label319.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label319.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label319.Location = New System.Drawing.Point(642, 412)
        Me.Label319.Name = "Label319"
        Me.Label319.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label319.Size = New System.Drawing.Size(175, 15)
        Me.Label319.TabIndex = 3022
        Me.Label319.Text = "% for Default Settlement Offers"
        Me.Label319.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboListDefault
        '
        Me.cboListDefault.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboListDefault.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboListDefault.FormattingEnabled = True
        Me.cboListDefault.Items.AddRange(New Object() {"Active Debtors / Creditors", "Collections", "Judgments", "Solicitations"})
        Me.cboListDefault.Location = New System.Drawing.Point(390, 324)
        Me.cboListDefault.MaxDropDownItems = 12
        Me.cboListDefault.Name = "cboListDefault"
        Me.cboListDefault.Size = New System.Drawing.Size(208, 26)
        Me.cboListDefault.Sorted = True
        Me.cboListDefault.TabIndex = 519
        Me.cboListDefault.TabStop = False
        '
        'txtSettlement
        '
        Me.txtSettlement.BackColor = System.Drawing.SystemColors.Window
        Me.txtSettlement.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSettlement.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSettlement.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSettlement.Location = New System.Drawing.Point(611, 408)
        Me.txtSettlement.MaxLength = 3
        Me.txtSettlement.Name = "txtSettlement"
        Me.txtSettlement.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSettlement.Size = New System.Drawing.Size(29, 22)
        Me.txtSettlement.TabIndex = 12
        Me.txtSettlement.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtColCaseNumberPrefix
        '
        Me.txtColCaseNumberPrefix.BackColor = System.Drawing.SystemColors.Window
        Me.txtColCaseNumberPrefix.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtColCaseNumberPrefix.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtColCaseNumberPrefix.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtColCaseNumberPrefix.Location = New System.Drawing.Point(708, 192)
        Me.txtColCaseNumberPrefix.MaxLength = 10
        Me.txtColCaseNumberPrefix.Name = "txtColCaseNumberPrefix"
        Me.txtColCaseNumberPrefix.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtColCaseNumberPrefix.Size = New System.Drawing.Size(80, 22)
        Me.txtColCaseNumberPrefix.TabIndex = 5
        '
        'Label254
        '
        Me.Label254.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label254.Location = New System.Drawing.Point(9, 482)
        Me.Label254.Name = "Label254"
        Me.Label254.Size = New System.Drawing.Size(371, 3)
        Me.Label254.TabIndex = 695
        '
        'Label166
        '
        Me.Label166.BackColor = System.Drawing.Color.Transparent
        Me.Label166.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label166.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label166.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label166.Location = New System.Drawing.Point(578, 196)
        Me.Label166.Name = "Label166"
        Me.Label166.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label166.Size = New System.Drawing.Size(124, 15)
        Me.Label166.TabIndex = 596
        Me.Label166.Text = "Collection Prefix:"
        Me.Label166.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboPayAsYouGo
        '
        Me.cboPayAsYouGo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPayAsYouGo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPayAsYouGo.FormattingEnabled = True
        Me.cboPayAsYouGo.Items.AddRange(New Object() {"Statement - Style 1", "Statement - Custom Header; Style 1"})
        Me.cboPayAsYouGo.Location = New System.Drawing.Point(17, 123)
        Me.cboPayAsYouGo.Name = "cboPayAsYouGo"
        Me.cboPayAsYouGo.Size = New System.Drawing.Size(340, 23)
        Me.cboPayAsYouGo.TabIndex = 3015
        Me.cboPayAsYouGo.TabStop = False
        '
        'txtAccountClosed
        '
        Me.txtAccountClosed.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountClosed.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountClosed.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountClosed.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountClosed.Location = New System.Drawing.Point(611, 288)
        Me.txtAccountClosed.MaxLength = 2
        Me.txtAccountClosed.Name = "txtAccountClosed"
        Me.txtAccountClosed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountClosed.Size = New System.Drawing.Size(22, 22)
        Me.txtAccountClosed.TabIndex = 8
        Me.txtAccountClosed.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboJDStatementofAccount
        '
        Me.cboJDStatementofAccount.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboJDStatementofAccount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboJDStatementofAccount.FormattingEnabled = True
        Me.cboJDStatementofAccount.Items.AddRange(New Object() {"Statement - Style 1", "Statement - Custom Header; Style 1"})
        Me.cboJDStatementofAccount.Location = New System.Drawing.Point(17, 358)
        Me.cboJDStatementofAccount.Name = "cboJDStatementofAccount"
        Me.cboJDStatementofAccount.Size = New System.Drawing.Size(340, 23)
        Me.cboJDStatementofAccount.TabIndex = 3020
        Me.cboJDStatementofAccount.TabStop = False
        '
        'Label168
        '
        Me.Label168.AutoSize = True
        Me.Label168.BackColor = System.Drawing.Color.Transparent
        Me.Label168.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label168.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label168.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label168.Location = New System.Drawing.Point(642, 292)
        Me.Label168.Name = "Label168"
        Me.Label168.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label168.Size = New System.Drawing.Size(298, 15)
        Me.Label168.TabIndex = 598
        Me.Label168.Text = "Years after an account is closed prior to being purged"
        Me.Label168.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label167
        '
        Me.Label167.BackColor = System.Drawing.Color.Transparent
        Me.Label167.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label167.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label167.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label167.Location = New System.Drawing.Point(17, 248)
        Me.Label167.Name = "Label167"
        Me.Label167.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label167.Size = New System.Drawing.Size(355, 15)
        Me.Label167.TabIndex = 591
        Me.Label167.Text = "Creditor Status Report - All Accounts For Creditor:"
        Me.Label167.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtAccountPurged
        '
        Me.txtAccountPurged.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountPurged.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountPurged.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountPurged.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountPurged.Location = New System.Drawing.Point(611, 318)
        Me.txtAccountPurged.MaxLength = 2
        Me.txtAccountPurged.Name = "txtAccountPurged"
        Me.txtAccountPurged.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountPurged.Size = New System.Drawing.Size(22, 22)
        Me.txtAccountPurged.TabIndex = 8
        Me.txtAccountPurged.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmdDeleteCreditors
        '
        Me.cmdDeleteCreditors.AutoSize = True
        Me.cmdDeleteCreditors.Enabled = False
        Me.cmdDeleteCreditors.Location = New System.Drawing.Point(393, 433)
        Me.cmdDeleteCreditors.Name = "cmdDeleteCreditors"
        Me.cmdDeleteCreditors.Size = New System.Drawing.Size(173, 27)
        Me.cmdDeleteCreditors.TabIndex = 617
        Me.cmdDeleteCreditors.Text = "Delete InActive Creditors"
        Me.cmdDeleteCreditors.UseVisualStyleBackColor = True
        Me.cmdDeleteCreditors.Visible = False
        '
        'Label169
        '
        Me.Label169.AutoSize = True
        Me.Label169.BackColor = System.Drawing.Color.Transparent
        Me.Label169.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label169.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label169.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label169.Location = New System.Drawing.Point(642, 322)
        Me.Label169.Name = "Label169"
        Me.Label169.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label169.Size = New System.Drawing.Size(279, 15)
        Me.Label169.TabIndex = 600
        Me.Label169.Text = "Years before a purged account is deleted for good"
        Me.Label169.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboJCPayments
        '
        Me.cboJCPayments.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboJCPayments.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboJCPayments.FormattingEnabled = True
        Me.cboJCPayments.Items.AddRange(New Object() {"Statement - Style 1", "Statement - Custom Header; Style 1"})
        Me.cboJCPayments.Location = New System.Drawing.Point(17, 311)
        Me.cboJCPayments.Name = "cboJCPayments"
        Me.cboJCPayments.Size = New System.Drawing.Size(340, 23)
        Me.cboJCPayments.TabIndex = 3019
        Me.cboJCPayments.TabStop = False
        '
        'txtJDPurged
        '
        Me.txtJDPurged.BackColor = System.Drawing.SystemColors.Window
        Me.txtJDPurged.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtJDPurged.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtJDPurged.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtJDPurged.Location = New System.Drawing.Point(611, 348)
        Me.txtJDPurged.MaxLength = 2
        Me.txtJDPurged.Name = "txtJDPurged"
        Me.txtJDPurged.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtJDPurged.Size = New System.Drawing.Size(22, 22)
        Me.txtJDPurged.TabIndex = 10
        Me.txtJDPurged.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmdDeleteDebtors
        '
        Me.cmdDeleteDebtors.AutoSize = True
        Me.cmdDeleteDebtors.Enabled = False
        Me.cmdDeleteDebtors.Location = New System.Drawing.Point(393, 404)
        Me.cmdDeleteDebtors.Name = "cmdDeleteDebtors"
        Me.cmdDeleteDebtors.Size = New System.Drawing.Size(166, 27)
        Me.cmdDeleteDebtors.TabIndex = 616
        Me.cmdDeleteDebtors.Text = "Delete InActive Debtors"
        Me.cmdDeleteDebtors.UseVisualStyleBackColor = True
        Me.cmdDeleteDebtors.Visible = False
        '
        'Label170
        '
        Me.Label170.AutoSize = True
        Me.Label170.BackColor = System.Drawing.Color.Transparent
        Me.Label170.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label170.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label170.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label170.Location = New System.Drawing.Point(642, 352)
        Me.Label170.Name = "Label170"
        Me.Label170.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label170.Size = New System.Drawing.Size(222, 15)
        Me.Label170.TabIndex = 602
        Me.Label170.Text = "Years before deleting an inactive debtor"
        Me.Label170.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPayAsYouGo
        '
        Me.lblPayAsYouGo.BackColor = System.Drawing.SystemColors.Info
        Me.lblPayAsYouGo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPayAsYouGo.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPayAsYouGo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPayAsYouGo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPayAsYouGo.Location = New System.Drawing.Point(17, 66)
        Me.lblPayAsYouGo.Name = "lblPayAsYouGo"
        Me.lblPayAsYouGo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPayAsYouGo.Size = New System.Drawing.Size(27, 22)
        Me.lblPayAsYouGo.TabIndex = 686
        Me.lblPayAsYouGo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblPayAsYouGo.Visible = False
        '
        'txtVerifyDays
        '
        Me.txtVerifyDays.BackColor = System.Drawing.SystemColors.Window
        Me.txtVerifyDays.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtVerifyDays.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVerifyDays.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtVerifyDays.Location = New System.Drawing.Point(611, 438)
        Me.txtVerifyDays.MaxLength = 3
        Me.txtVerifyDays.Name = "txtVerifyDays"
        Me.txtVerifyDays.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtVerifyDays.Size = New System.Drawing.Size(29, 22)
        Me.txtVerifyDays.TabIndex = 13
        Me.txtVerifyDays.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblJDStatementofAccount
        '
        Me.lblJDStatementofAccount.BackColor = System.Drawing.SystemColors.Info
        Me.lblJDStatementofAccount.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJDStatementofAccount.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJDStatementofAccount.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJDStatementofAccount.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJDStatementofAccount.Location = New System.Drawing.Point(17, 66)
        Me.lblJDStatementofAccount.Name = "lblJDStatementofAccount"
        Me.lblJDStatementofAccount.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJDStatementofAccount.Size = New System.Drawing.Size(27, 22)
        Me.lblJDStatementofAccount.TabIndex = 693
        Me.lblJDStatementofAccount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblJDStatementofAccount.Visible = False
        '
        'Label171
        '
        Me.Label171.AutoSize = True
        Me.Label171.BackColor = System.Drawing.Color.Transparent
        Me.Label171.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label171.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label171.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label171.Location = New System.Drawing.Point(642, 442)
        Me.Label171.Name = "Label171"
        Me.Label171.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label171.Size = New System.Drawing.Size(242, 15)
        Me.Label171.TabIndex = 604
        Me.Label171.Text = "Days between Debtor Address Verifications"
        Me.Label171.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblJCMonthlyStatement
        '
        Me.lblJCMonthlyStatement.BackColor = System.Drawing.SystemColors.Info
        Me.lblJCMonthlyStatement.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJCMonthlyStatement.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJCMonthlyStatement.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJCMonthlyStatement.ForeColor = System.Drawing.SystemColors.ControlText
    End Sub


End Class
