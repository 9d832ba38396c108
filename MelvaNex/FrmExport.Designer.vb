<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmExport
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmExport))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.lstDB = New System.Windows.Forms.ListBox()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.cboInActiveCreditor1 = New System.Windows.Forms.ComboBox()
        Me.cboActiveCreditor1 = New System.Windows.Forms.ComboBox()
        Me.Label166 = New System.Windows.Forms.Label()
        Me.Label167 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblCreditor = New System.Windows.Forms.Label()
        Me.lblCreditorID = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.chkActivePayments = New System.Windows.Forms.CheckBox()
        Me.chkActiveGarnishments = New System.Windows.Forms.CheckBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lstCreditorMainList = New System.Windows.Forms.ListBox()
        Me.cmdPopList = New System.Windows.Forms.Button()
        Me.lstAccountNumbers = New System.Windows.Forms.ListBox()
        Me.lblAccountCount = New System.Windows.Forms.Label()
        Me.cmdCreateMailMerge = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Cyan
        Me.Panel1.Controls.Add(Me.Label60)
        Me.Panel1.Controls.Add(Me.lstDB)
        Me.Panel1.Location = New System.Drawing.Point(417, 337)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(509, 191)
        Me.Panel1.TabIndex = 1569
        Me.Panel1.Visible = False
        '
        'Label60
        '
        Me.Label60.BackColor = System.Drawing.Color.Transparent
        Me.Label60.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(11, 21)
        Me.Label60.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(488, 38)
        Me.Label60.TabIndex = 182
        Me.Label60.Text = "Select which database you want to import into:"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lstDB
        '
        Me.lstDB.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstDB.FormattingEnabled = True
        Me.lstDB.ItemHeight = 17
        Me.lstDB.Location = New System.Drawing.Point(39, 65)
        Me.lstDB.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lstDB.Name = "lstDB"
        Me.lstDB.Size = New System.Drawing.Size(431, 89)
        Me.lstDB.TabIndex = 137
        Me.lstDB.TabStop = False
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdExit.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExit.Location = New System.Drawing.Point(1135, 38)
        Me.cmdExit.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdExit.Size = New System.Drawing.Size(164, 60)
        Me.cmdExit.TabIndex = 1570
        Me.cmdExit.TabStop = False
        Me.cmdExit.Text = "Close"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 112)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(1312, 208)
        Me.Label1.TabIndex = 1571
        Me.Label1.Text = resources.GetString("Label1.Text")
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.Red
        Me.Label49.Location = New System.Drawing.Point(233, 18)
        Me.Label49.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(880, 52)
        Me.Label49.TabIndex = 1572
        Me.Label49.Text = "Export to Mail Merge (Spreadsheet or Word)"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboInActiveCreditor1
        '
        Me.cboInActiveCreditor1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInActiveCreditor1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboInActiveCreditor1.FormattingEnabled = True
        Me.cboInActiveCreditor1.Location = New System.Drawing.Point(16, 468)
        Me.cboInActiveCreditor1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboInActiveCreditor1.Name = "cboInActiveCreditor1"
        Me.cboInActiveCreditor1.Size = New System.Drawing.Size(267, 24)
        Me.cboInActiveCreditor1.Sorted = True
        Me.cboInActiveCreditor1.TabIndex = 1576
        Me.cboInActiveCreditor1.TabStop = False
        '
        'cboActiveCreditor1
        '
        Me.cboActiveCreditor1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboActiveCreditor1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboActiveCreditor1.FormattingEnabled = True
        Me.cboActiveCreditor1.Location = New System.Drawing.Point(16, 418)
        Me.cboActiveCreditor1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cboActiveCreditor1.Name = "cboActiveCreditor1"
        Me.cboActiveCreditor1.Size = New System.Drawing.Size(267, 24)
        Me.cboActiveCreditor1.Sorted = True
        Me.cboActiveCreditor1.TabIndex = 1575
        Me.cboActiveCreditor1.TabStop = False
        '
        'Label166
        '
        Me.Label166.BackColor = System.Drawing.Color.Transparent
        Me.Label166.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label166.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label166.Location = New System.Drawing.Point(16, 399)
        Me.Label166.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(268, 16)
        Me.Label166.TabIndex = 1574
        Me.Label166.Text = "Active Creditors"
        Me.Label166.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label167
        '
        Me.Label167.BackColor = System.Drawing.Color.Transparent
        Me.Label167.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label167.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label167.Location = New System.Drawing.Point(16, 448)
        Me.Label167.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(268, 16)
        Me.Label167.TabIndex = 1573
        Me.Label167.Text = "Inactive Creditors"
        Me.Label167.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(16, 354)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(256, 24)
        Me.Label2.TabIndex = 1577
        Me.Label2.Text = "Step 1:  Choose a Creditor"
        '
        'lblCreditor
        '
        Me.lblCreditor.BackColor = System.Drawing.SystemColors.Info
        Me.lblCreditor.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCreditor.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCreditor.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCreditor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCreditor.Location = New System.Drawing.Point(16, 513)
        Me.lblCreditor.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCreditor.Name = "lblCreditor"
        Me.lblCreditor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCreditor.Size = New System.Drawing.Size(268, 27)
        Me.lblCreditor.TabIndex = 1578
        Me.lblCreditor.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCreditorID
        '
        Me.lblCreditorID.BackColor = System.Drawing.SystemColors.Info
        Me.lblCreditorID.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCreditorID.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCreditorID.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCreditorID.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCreditorID.Location = New System.Drawing.Point(16, 566)
        Me.lblCreditorID.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblCreditorID.Name = "lblCreditorID"
        Me.lblCreditorID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCreditorID.Size = New System.Drawing.Size(268, 27)
        Me.lblCreditorID.TabIndex = 1579
        Me.lblCreditorID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCreditorID.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(12, 647)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(405, 24)
        Me.Label3.TabIndex = 1580
        Me.Label3.Text = "Step 2:  Check to Scrub From Account List"
        '
        'chkActivePayments
        '
        Me.chkActivePayments.AutoSize = True
        Me.chkActivePayments.BackColor = System.Drawing.Color.Transparent
        Me.chkActivePayments.Location = New System.Drawing.Point(16, 686)
        Me.chkActivePayments.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkActivePayments.Name = "chkActivePayments"
        Me.chkActivePayments.Size = New System.Drawing.Size(190, 21)
        Me.chkActivePayments.TabIndex = 1581
        Me.chkActivePayments.Text = "Remove Active Payments"
        Me.chkActivePayments.UseVisualStyleBackColor = False
        '
        'chkActiveGarnishments
        '
        Me.chkActiveGarnishments.AutoSize = True
        Me.chkActiveGarnishments.BackColor = System.Drawing.Color.Transparent
        Me.chkActiveGarnishments.Location = New System.Drawing.Point(16, 714)
        Me.chkActiveGarnishments.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.chkActiveGarnishments.Name = "chkActiveGarnishments"
        Me.chkActiveGarnishments.Size = New System.Drawing.Size(216, 21)
        Me.chkActiveGarnishments.TabIndex = 1582
        Me.chkActiveGarnishments.Text = "Remove Active Garnishments"
        Me.chkActiveGarnishments.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(529, 354)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(363, 24)
        Me.Label4.TabIndex = 1583
        Me.Label4.Text = "Step 3:  Click to Populate Account List"
        '
        'lstCreditorMainList
        '
        Me.lstCreditorMainList.BackColor = System.Drawing.SystemColors.Window
        Me.lstCreditorMainList.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstCreditorMainList.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstCreditorMainList.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstCreditorMainList.ItemHeight = 18
        Me.lstCreditorMainList.Location = New System.Drawing.Point(533, 430)
        Me.lstCreditorMainList.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lstCreditorMainList.Name = "lstCreditorMainList"
        Me.lstCreditorMainList.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstCreditorMainList.Size = New System.Drawing.Size(611, 238)
        Me.lstCreditorMainList.TabIndex = 1584
        Me.lstCreditorMainList.TabStop = False
        '
        'cmdPopList
        '
        Me.cmdPopList.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPopList.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPopList.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPopList.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPopList.Location = New System.Drawing.Point(533, 388)
        Me.cmdPopList.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdPopList.Name = "cmdPopList"
        Me.cmdPopList.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPopList.Size = New System.Drawing.Size(264, 34)
        Me.cmdPopList.TabIndex = 1585
        Me.cmdPopList.TabStop = False
        Me.cmdPopList.Text = "Populate Account List"
        Me.cmdPopList.UseVisualStyleBackColor = True
        '
        'lstAccountNumbers
        '
        Me.lstAccountNumbers.BackColor = System.Drawing.SystemColors.Window
        Me.lstAccountNumbers.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstAccountNumbers.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstAccountNumbers.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstAccountNumbers.ItemHeight = 18
        Me.lstAccountNumbers.Location = New System.Drawing.Point(1183, 430)
        Me.lstAccountNumbers.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.lstAccountNumbers.Name = "lstAccountNumbers"
        Me.lstAccountNumbers.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstAccountNumbers.Size = New System.Drawing.Size(141, 238)
        Me.lstAccountNumbers.TabIndex = 1586
        Me.lstAccountNumbers.TabStop = False
        Me.lstAccountNumbers.Visible = False
        '
        'lblAccountCount
        '
        Me.lblAccountCount.AutoSize = True
        Me.lblAccountCount.BackColor = System.Drawing.Color.Transparent
        Me.lblAccountCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAccountCount.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.lblAccountCount.Location = New System.Drawing.Point(833, 396)
        Me.lblAccountCount.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblAccountCount.Name = "lblAccountCount"
        Me.lblAccountCount.Size = New System.Drawing.Size(167, 20)
        Me.lblAccountCount.TabIndex = 1587
        Me.lblAccountCount.Text = "Number of Accounts:"
        '
        'cmdCreateMailMerge
        '
        Me.cmdCreateMailMerge.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCreateMailMerge.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCreateMailMerge.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCreateMailMerge.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCreateMailMerge.Location = New System.Drawing.Point(533, 719)
        Me.cmdCreateMailMerge.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdCreateMailMerge.Name = "cmdCreateMailMerge"
        Me.cmdCreateMailMerge.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCreateMailMerge.Size = New System.Drawing.Size(264, 34)
        Me.cmdCreateMailMerge.TabIndex = 1589
        Me.cmdCreateMailMerge.TabStop = False
        Me.cmdCreateMailMerge.Text = "Create Mail Merge"
        Me.cmdCreateMailMerge.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(529, 686)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(332, 24)
        Me.Label5.TabIndex = 1588
        Me.Label5.Text = "Step 4:  Click to Create Mail Merge"
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.White
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Label48)
        Me.Panel2.Controls.Add(Me.ProgressBar1)
        Me.Panel2.Location = New System.Drawing.Point(313, 354)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(716, 157)
        Me.Panel2.TabIndex = 1590
        Me.Panel2.Visible = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(8, 107)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(0, 25)
        Me.Label6.TabIndex = 79
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label48
        '
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(4, 20)
        Me.Label48.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(704, 37)
        Me.Label48.TabIndex = 78
        Me.Label48.Text = "This can take a few minutes. Please be patient ..."
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ProgressBar1
        '
        Me.ProgressBar1.BackColor = System.Drawing.Color.LightGray
        Me.ProgressBar1.Location = New System.Drawing.Point(4, 75)
        Me.ProgressBar1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(703, 28)
        Me.ProgressBar1.Step = 1
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 77
        '
        'frmExport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackgroundImage = My.Resources.Resources.lgrey016
        Me.ClientSize = New System.Drawing.Size(1344, 866)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.cmdCreateMailMerge)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.lblAccountCount)
        Me.Controls.Add(Me.lstAccountNumbers)
        Me.Controls.Add(Me.cmdPopList)
        Me.Controls.Add(Me.lstCreditorMainList)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.chkActiveGarnishments)
        Me.Controls.Add(Me.chkActivePayments)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblCreditorID)
        Me.Controls.Add(Me.lblCreditor)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cboInActiveCreditor1)
        Me.Controls.Add(Me.cboActiveCreditor1)
        Me.Controls.Add(Me.Label166)
        Me.Controls.Add(Me.Label167)
        Me.Controls.Add(Me.Label49)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.Name = "frmExport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DraraFen - Export"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Label60 As Label
    Friend WithEvents lstDB As ListBox
    Public WithEvents cmdExit As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents Label49 As Label
    Friend WithEvents cboInActiveCreditor1 As ComboBox
    Friend WithEvents cboActiveCreditor1 As ComboBox
    Friend WithEvents Label166 As Label
    Friend WithEvents Label167 As Label
    Friend WithEvents Label2 As Label
    Public WithEvents lblCreditor As Label
    Public WithEvents lblCreditorID As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents chkActivePayments As CheckBox
    Friend WithEvents chkActiveGarnishments As CheckBox
    Friend WithEvents Label4 As Label
    Public WithEvents lstCreditorMainList As ListBox
    Public WithEvents cmdPopList As Button
    Public WithEvents lstAccountNumbers As ListBox
    Friend WithEvents lblAccountCount As Label
    Public WithEvents cmdCreateMailMerge As Button
    Friend WithEvents Label5 As Label
    Friend WithEvents Panel2 As Panel
    Friend WithEvents Label6 As Label
    Friend WithEvents Label48 As Label
    Friend WithEvents ProgressBar1 As ProgressBar
End Class
