<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStartUp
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmStartUp))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.StatusTimer = New System.Windows.Forms.Timer(Me.components)
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblSyncOther = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.lblDranoRenTime = New System.Windows.Forms.Label()
        Me.lblSyncTime = New System.Windows.Forms.Label()
        Me.TimerSyncCount = New System.Windows.Forms.Timer(Me.components)
        Me.lblSyncOtherTime = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.label13 = New System.Windows.Forms.Label()
        Me.lblSyncRITime = New System.Windows.Forms.Label()
        Me.lblSyncRI = New System.Windows.Forms.Label()
        Me.lblSyncRI2Time = New System.Windows.Forms.Label()
        Me.lblSyncRI2 = New System.Windows.Forms.Label()
        Me.lblSyncRIHTime = New System.Windows.Forms.Label()
        Me.lblSyncRIH = New System.Windows.Forms.Label()
        Me.lblCheckRI = New System.Windows.Forms.Label()
        Me.lblTestRI = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblTestID = New System.Windows.Forms.Label()
        Me.lblCheckID = New System.Windows.Forms.Label()
        Me.lblTestA = New System.Windows.Forms.Label()
        Me.lblCheckA = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Interval = 20000
        '
        'StatusTimer
        '
        Me.StatusTimer.Interval = 5000
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(235, 240)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(39, 13)
        Me.Label8.TabIndex = 1541
        Me.Label8.Text = "Label8"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(235, 210)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(39, 13)
        Me.Label9.TabIndex = 1540
        Me.Label9.Text = "Label9"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(235, 180)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(45, 13)
        Me.Label10.TabIndex = 1539
        Me.Label10.Text = "Label10"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(235, 150)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(45, 13)
        Me.Label11.TabIndex = 1538
        Me.Label11.Text = "Label11"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(235, 120)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(45, 13)
        Me.Label12.TabIndex = 1537
        Me.Label12.Text = "Label12"
        '
        'lblSyncOther
        '
        Me.lblSyncOther.AutoSize = True
        Me.lblSyncOther.BackColor = System.Drawing.Color.Transparent
        Me.lblSyncOther.Location = New System.Drawing.Point(12, 65)
        Me.lblSyncOther.Name = "lblSyncOther"
        Me.lblSyncOther.Size = New System.Drawing.Size(63, 13)
        Me.lblSyncOther.TabIndex = 1535
        Me.lblSyncOther.Text = "SyncOther: "
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(280, 24)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 1532
        Me.Button1.Text = "Hide"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'lblDranoRenTime
        '
        Me.lblDranoRenTime.AutoSize = True
        Me.lblDranoRenTime.BackColor = System.Drawing.Color.Transparent
        Me.lblDranoRenTime.Location = New System.Drawing.Point(12, 34)
        Me.lblDranoRenTime.Name = "lblDranoRenTime"
        Me.lblDranoRenTime.Size = New System.Drawing.Size(174, 13)
        Me.lblDranoRenTime.TabIndex = 1531
        Me.lblDranoRenTime.Text = "DraraFen Time from Main Menu"
        '
        'lblSyncTime
        '
        Me.lblSyncTime.AutoSize = True
        Me.lblSyncTime.BackColor = System.Drawing.Color.Transparent
        Me.lblSyncTime.Location = New System.Drawing.Point(12, 9)
        Me.lblSyncTime.Name = "lblSyncTime"
        Me.lblSyncTime.Size = New System.Drawing.Size(57, 13)
        Me.lblSyncTime.TabIndex = 1529
        Me.lblSyncTime.Text = "Sync Time"
        '
        'TimerSyncCount
        '
        Me.TimerSyncCount.Interval = 2000
        '
        'lblSyncOtherTime
        '
        Me.lblSyncOtherTime.AutoSize = True
        Me.lblSyncOtherTime.BackColor = System.Drawing.Color.Transparent
        Me.lblSyncOtherTime.Location = New System.Drawing.Point(12, 85)
        Me.lblSyncOtherTime.Name = "lblSyncOtherTime"
        Me.lblSyncOtherTime.Size = New System.Drawing.Size(80, 13)
        Me.lblSyncOtherTime.TabIndex = 1544
        Me.lblSyncOtherTime.Text = "SyncOtherTime"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(15, 195)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(45, 13)
        Me.Label18.TabIndex = 1546
        Me.Label18.Text = "Label18"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Location = New System.Drawing.Point(15, 175)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(45, 13)
        Me.Label19.TabIndex = 1547
        Me.Label19.Text = "Label19"
        '
        'Label145
        '
        Me.Label145.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label145.Location = New System.Drawing.Point(230, 65)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(2, 580)
        Me.Label145.TabIndex = 1549
        '
        'label13
        '
        Me.label13.AutoSize = True
        Me.label13.BackColor = System.Drawing.Color.Transparent
        Me.label13.Location = New System.Drawing.Point(235, 90)
        Me.label13.Name = "label13"
        Me.label13.Size = New System.Drawing.Size(45, 13)
        Me.label13.TabIndex = 1557
        Me.label13.Text = "Label13"
        '
        'lblSyncRITime
        '
        Me.lblSyncRITime.AutoSize = True
        Me.lblSyncRITime.BackColor = System.Drawing.Color.Transparent
        Me.lblSyncRITime.Location = New System.Drawing.Point(12, 140)
        Me.lblSyncRITime.Name = "lblSyncRITime"
        Me.lblSyncRITime.Size = New System.Drawing.Size(65, 13)
        Me.lblSyncRITime.TabIndex = 1559
        Me.lblSyncRITime.Text = "SyncRITime"
        '
        'lblSyncRI
        '
        Me.lblSyncRI.AutoSize = True
        Me.lblSyncRI.BackColor = System.Drawing.Color.Transparent
        Me.lblSyncRI.Location = New System.Drawing.Point(12, 120)
        Me.lblSyncRI.Name = "lblSyncRI"
        Me.lblSyncRI.Size = New System.Drawing.Size(48, 13)
        Me.lblSyncRI.TabIndex = 1558
        Me.lblSyncRI.Text = "SyncRI: "
        '
        'lblSyncRI2Time
        '
        Me.lblSyncRI2Time.AutoSize = True
        Me.lblSyncRI2Time.BackColor = System.Drawing.Color.Transparent
        Me.lblSyncRI2Time.Location = New System.Drawing.Point(12, 195)
        Me.lblSyncRI2Time.Name = "lblSyncRI2Time"
        Me.lblSyncRI2Time.Size = New System.Drawing.Size(71, 13)
        Me.lblSyncRI2Time.TabIndex = 1561
        Me.lblSyncRI2Time.Text = "SyncRI2Time"
        Me.lblSyncRI2Time.Visible = False
        '
        'lblSyncRI2
        '
        Me.lblSyncRI2.AutoSize = True
        Me.lblSyncRI2.BackColor = System.Drawing.Color.Transparent
        Me.lblSyncRI2.Location = New System.Drawing.Point(12, 175)
        Me.lblSyncRI2.Name = "lblSyncRI2"
        Me.lblSyncRI2.Size = New System.Drawing.Size(54, 13)
        Me.lblSyncRI2.TabIndex = 1560
        Me.lblSyncRI2.Text = "SyncRI2: "
        Me.lblSyncRI2.Visible = False
        '
        'lblSyncRIHTime
        '
        Me.lblSyncRIHTime.AutoSize = True
        Me.lblSyncRIHTime.BackColor = System.Drawing.Color.Transparent
        Me.lblSyncRIHTime.Location = New System.Drawing.Point(12, 250)
        Me.lblSyncRIHTime.Name = "lblSyncRIHTime"
        Me.lblSyncRIHTime.Size = New System.Drawing.Size(73, 13)
        Me.lblSyncRIHTime.TabIndex = 1563
        Me.lblSyncRIHTime.Text = "SyncRIHTime"
        Me.lblSyncRIHTime.Visible = False
        '
        'lblSyncRIH
        '
        Me.lblSyncRIH.AutoSize = True
        Me.lblSyncRIH.BackColor = System.Drawing.Color.Transparent
        Me.lblSyncRIH.Location = New System.Drawing.Point(12, 230)
        Me.lblSyncRIH.Name = "lblSyncRIH"
        Me.lblSyncRIH.Size = New System.Drawing.Size(56, 13)
        Me.lblSyncRIH.TabIndex = 1562
        Me.lblSyncRIH.Text = "SyncRIH: "
        Me.lblSyncRIH.Visible = False
        '
        'lblCheckRI
        '
        Me.lblCheckRI.Location = New System.Drawing.Point(235, 263)
        Me.lblCheckRI.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblCheckRI.Name = "lblCheckRI"
        Me.lblCheckRI.Size = New System.Drawing.Size(164, 84)
        Me.lblCheckRI.TabIndex = 1564
        Me.lblCheckRI.Text = "lblCheckRI"
        '
        'lblTestRI
        '
        Me.lblTestRI.Location = New System.Drawing.Point(235, 356)
        Me.lblTestRI.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblTestRI.Name = "lblTestRI"
        Me.lblTestRI.Size = New System.Drawing.Size(164, 198)
        Me.lblTestRI.TabIndex = 1565
        Me.lblTestRI.Text = "lblTestRI"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(238, 65)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 13)
        Me.Label1.TabIndex = 1566
        Me.Label1.Text = "Brisanix Test"
        '
        'lblTestID
        '
        Me.lblTestID.Location = New System.Drawing.Point(11, 305)
        Me.lblTestID.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblTestID.Name = "lblTestID"
        Me.lblTestID.Size = New System.Drawing.Size(214, 131)
        Me.lblTestID.TabIndex = 1567
        Me.lblTestID.Text = "lblTestID"
        '
        'lblCheckID
        '
        Me.lblCheckID.Location = New System.Drawing.Point(11, 220)
        Me.lblCheckID.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblCheckID.Name = "lblCheckID"
        Me.lblCheckID.Size = New System.Drawing.Size(214, 85)
        Me.lblCheckID.TabIndex = 1568
        Me.lblCheckID.Text = "lblCheckID"
        '
        'lblTestA
        '
        Me.lblTestA.Location = New System.Drawing.Point(11, 540)
        Me.lblTestA.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblTestA.Name = "lblTestA"
        Me.lblTestA.Size = New System.Drawing.Size(214, 112)
        Me.lblTestA.TabIndex = 1569
        Me.lblTestA.Text = "lblTestA"
        '
        'lblCheckA
        '
        Me.lblCheckA.Location = New System.Drawing.Point(11, 451)
        Me.lblCheckA.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblCheckA.Name = "lblCheckA"
        Me.lblCheckA.Size = New System.Drawing.Size(214, 77)
        Me.lblCheckA.TabIndex = 1570
        Me.lblCheckA.Text = "lblCheckA"
        '
        'frmStartUp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(408, 661)
        Me.Controls.Add(Me.lblCheckA)
        Me.Controls.Add(Me.lblTestA)
        Me.Controls.Add(Me.lblCheckID)
        Me.Controls.Add(Me.lblTestID)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblTestRI)
        Me.Controls.Add(Me.lblCheckRI)
        Me.Controls.Add(Me.lblSyncRIHTime)
        Me.Controls.Add(Me.lblSyncRIH)
        Me.Controls.Add(Me.lblSyncRITime)
        Me.Controls.Add(Me.lblSyncRI)
        Me.Controls.Add(Me.label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label145)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.lblSyncOtherTime)
        Me.Controls.Add(Me.lblSyncOther)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.lblDranoRenTime)
        Me.Controls.Add(Me.lblSyncTime)
        Me.Controls.Add(Me.lblSyncRI2)
        Me.Controls.Add(Me.lblSyncRI2Time)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmStartUp"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DranoRen"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Timer1 As Timer
    Friend WithEvents StatusTimer As Timer
    Friend WithEvents Label8 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents lblSyncOther As Label
    Friend WithEvents Button1 As Button
    Friend WithEvents lblDranoRenTime As Label
    Friend WithEvents lblSyncTime As Label
    Friend WithEvents lblSyncOtherTime As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents Label19 As Label
    Public WithEvents Label145 As Label
    Friend WithEvents label13 As Label
    Friend WithEvents lblSyncRITime As Label
    Friend WithEvents lblSyncRI As Label
    Friend WithEvents lblSyncRI2Time As Label
    Friend WithEvents lblSyncRI2 As Label
    Friend WithEvents lblSyncRIHTime As Label
    Friend WithEvents lblSyncRIH As Label
    Friend WithEvents lblCheckRI As Label
    Friend WithEvents lblTestRI As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents TimerSyncCount As Timer
    Friend WithEvents lblTestID As Label
    Friend WithEvents lblCheckID As Label
    Friend WithEvents lblTestA As Label
    Friend WithEvents lblCheckA As Label
End Class
