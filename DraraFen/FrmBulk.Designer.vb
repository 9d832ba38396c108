<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmBulk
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmBulk))
        Me.lblName = New System.Windows.Forms.Label()
        Me.lblNewIDNumber = New System.Windows.Forms.Label()
        Me.cmdTransferAccounts = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtNumber = New System.Windows.Forms.TextBox()
        Me.cmdLock = New System.Windows.Forms.Button()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lstTransfer = New System.Windows.Forms.ListBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lblTotalC = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lblTotalJ = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lblTotalBalance = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblUserName = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lstMain = New System.Windows.Forms.ListBox()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblName
        '
        Me.lblName.BackColor = System.Drawing.SystemColors.Info
        Me.lblName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblName.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblName.Location = New System.Drawing.Point(535, 493)
        Me.lblName.Name = "lblName"
        Me.lblName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblName.Size = New System.Drawing.Size(303, 19)
        Me.lblName.TabIndex = 1704
        Me.lblName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNewIDNumber
        '
        Me.lblNewIDNumber.BackColor = System.Drawing.SystemColors.Info
        Me.lblNewIDNumber.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNewIDNumber.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNewIDNumber.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNewIDNumber.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNewIDNumber.Location = New System.Drawing.Point(535, 493)
        Me.lblNewIDNumber.Name = "lblNewIDNumber"
        Me.lblNewIDNumber.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNewIDNumber.Size = New System.Drawing.Size(303, 19)
        Me.lblNewIDNumber.TabIndex = 1703
        Me.lblNewIDNumber.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNewIDNumber.Visible = False
        '
        'cmdTransferAccounts
        '
        Me.cmdTransferAccounts.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTransferAccounts.Location = New System.Drawing.Point(489, 531)
        Me.cmdTransferAccounts.Name = "cmdTransferAccounts"
        Me.cmdTransferAccounts.Size = New System.Drawing.Size(170, 30)
        Me.cmdTransferAccounts.TabIndex = 1702
        Me.cmdTransferAccounts.Text = "Transfer Accounts"
        Me.cmdTransferAccounts.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.ProgressBar1)
        Me.Panel3.Controls.Add(Me.Label57)
        Me.Panel3.Location = New System.Drawing.Point(617, 601)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(382, 80)
        Me.Panel3.TabIndex = 1698
        Me.Panel3.Visible = False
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
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(3, 9)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(370, 26)
        Me.Label57.TabIndex = 78
        Me.Label57.Text = "Processing . . .  Please be patient . . ."
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(489, 575)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(158, 13)
        Me.Label3.TabIndex = 1701
        Me.Label3.Text = "Number of Accounts to Transfer"
        '
        'txtNumber
        '
        Me.txtNumber.Location = New System.Drawing.Point(489, 591)
        Me.txtNumber.Name = "txtNumber"
        Me.txtNumber.Size = New System.Drawing.Size(71, 20)
        Me.txtNumber.TabIndex = 1700
        '
        'cmdLock
        '
        Me.cmdLock.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLock.Location = New System.Drawing.Point(300, 479)
        Me.cmdLock.Name = "cmdLock"
        Me.cmdLock.Size = New System.Drawing.Size(170, 30)
        Me.cmdLock.TabIndex = 1699
        Me.cmdLock.Text = "Unlock Transfer List"
        Me.cmdLock.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(98, 493)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(134, 16)
        Me.Label13.TabIndex = 1697
        Me.Label13.Text = "Transfer Account to:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lstTransfer
        '
        Me.lstTransfer.Enabled = False
        Me.lstTransfer.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstTransfer.FormattingEnabled = True
        Me.lstTransfer.ItemHeight = 18
        Me.lstTransfer.Location = New System.Drawing.Point(101, 515)
        Me.lstTransfer.Name = "lstTransfer"
        Me.lstTransfer.Size = New System.Drawing.Size(369, 166)
        Me.lstTransfer.Sorted = True
        Me.lstTransfer.TabIndex = 1696
        Me.lstTransfer.TabStop = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(256, 66)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(85, 13)
        Me.Label16.TabIndex = 1694
        Me.Label16.Text = "Total Collections"
        '
        'lblTotalC
        '
        Me.lblTotalC.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalC.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalC.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalC.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalC.Location = New System.Drawing.Point(256, 82)
        Me.lblTotalC.Name = "lblTotalC"
        Me.lblTotalC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalC.Size = New System.Drawing.Size(135, 19)
        Me.lblTotalC.TabIndex = 1692
        Me.lblTotalC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(401, 66)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(85, 13)
        Me.Label19.TabIndex = 1695
        Me.Label19.Text = "Total Judgments"
        '
        'lblTotalJ
        '
        Me.lblTotalJ.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalJ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalJ.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalJ.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalJ.Location = New System.Drawing.Point(401, 82)
        Me.lblTotalJ.Name = "lblTotalJ"
        Me.lblTotalJ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalJ.Size = New System.Drawing.Size(135, 19)
        Me.lblTotalJ.TabIndex = 1693
        Me.lblTotalJ.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(546, 66)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(93, 13)
        Me.Label14.TabIndex = 1691
        Me.Label14.Text = "Total All Accounts"
        '
        'lblTotalBalance
        '
        Me.lblTotalBalance.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalBalance.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalBalance.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalBalance.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalBalance.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalBalance.Location = New System.Drawing.Point(546, 82)
        Me.lblTotalBalance.Name = "lblTotalBalance"
        Me.lblTotalBalance.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalBalance.Size = New System.Drawing.Size(135, 19)
        Me.lblTotalBalance.TabIndex = 1690
        Me.lblTotalBalance.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(226, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(471, 37)
        Me.Label1.TabIndex = 1689
        Me.Label1.Text = "Bulk Account Transfer Screen"
        '
        'lblUserName
        '
        Me.lblUserName.BackColor = System.Drawing.SystemColors.Info
        Me.lblUserName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblUserName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblUserName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUserName.Location = New System.Drawing.Point(9, 149)
        Me.lblUserName.Name = "lblUserName"
        Me.lblUserName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblUserName.Size = New System.Drawing.Size(778, 19)
        Me.lblUserName.TabIndex = 1688
        Me.lblUserName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(250, 111)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(97, 33)
        Me.Label2.TabIndex = 1684
        Me.Label2.Text = "Users"
        '
        'lstMain
        '
        Me.lstMain.BackColor = System.Drawing.SystemColors.Window
        Me.lstMain.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstMain.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstMain.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstMain.ItemHeight = 18
        Me.lstMain.Location = New System.Drawing.Point(9, 169)
        Me.lstMain.Name = "lstMain"
        Me.lstMain.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstMain.Size = New System.Drawing.Size(778, 292)
        Me.lstMain.Sorted = True
        Me.lstMain.TabIndex = 1683
        Me.lstMain.TabStop = False
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdExit.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExit.Location = New System.Drawing.Point(876, 37)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdExit.Size = New System.Drawing.Size(109, 49)
        Me.cmdExit.TabIndex = 1682
        Me.cmdExit.Text = "Close"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'FrmBulk
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackgroundImage = My.Resources.Resources.lgrey016
        Me.ClientSize = New System.Drawing.Size(1008, 704)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.lblNewIDNumber)
        Me.Controls.Add(Me.cmdTransferAccounts)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtNumber)
        Me.Controls.Add(Me.cmdLock)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.lstTransfer)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.lblTotalC)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.lblTotalJ)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.lblTotalBalance)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblUserName)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lstMain)
        Me.Controls.Add(Me.cmdExit)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmBulk"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DraraFen - Bulk Account Transfer"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.Panel3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents lblName As System.Windows.Forms.Label
    Public WithEvents lblNewIDNumber As System.Windows.Forms.Label
    Friend WithEvents cmdTransferAccounts As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtNumber As System.Windows.Forms.TextBox
    Friend WithEvents cmdLock As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents lstTransfer As System.Windows.Forms.ListBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Public WithEvents lblTotalC As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Public WithEvents lblTotalJ As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Public WithEvents lblTotalBalance As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents lblUserName As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents lstMain As System.Windows.Forms.ListBox
    Public WithEvents cmdExit As System.Windows.Forms.Button
End Class
