<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class FrmSetResize
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSetResize))
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.lblHeader = New System.Windows.Forms.Label()
        Me.lblHeight = New System.Windows.Forms.Label()
        Me.lblWidth = New System.Windows.Forms.Label()
        Me.lineHeight = New System.Windows.Forms.Label()
        Me.LineWidth = New System.Windows.Forms.Label()
        Me.TrackBar2 = New System.Windows.Forms.TrackBar()
        Me.TrackBar1 = New System.Windows.Forms.TrackBar()
        Me.cmdApply = New System.Windows.Forms.Button()
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdClose
        '
        Me.cmdClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose.Location = New System.Drawing.Point(347, 265)
        Me.cmdClose.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(110, 31)
        Me.cmdClose.TabIndex = 76
        Me.cmdClose.Text = "Close"
        Me.cmdClose.UseVisualStyleBackColor = True
        '
        'lblHeader
        '
        Me.lblHeader.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.Location = New System.Drawing.Point(2, 4)
        Me.lblHeader.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(546, 179)
        Me.lblHeader.TabIndex = 75
        Me.lblHeader.Text = resources.GetString("lblHeader.Text")
        '
        'lblHeight
        '
        Me.lblHeight.AutoSize = True
        Me.lblHeight.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeight.Location = New System.Drawing.Point(2, 287)
        Me.lblHeight.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblHeight.Name = "lblHeight"
        Me.lblHeight.Size = New System.Drawing.Size(82, 20)
        Me.lblHeight.TabIndex = 74
        Me.lblHeight.Text = "Height: 1"
        '
        'lblWidth
        '
        Me.lblWidth.AutoSize = True
        Me.lblWidth.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWidth.Location = New System.Drawing.Point(2, 187)
        Me.lblWidth.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblWidth.Name = "lblWidth"
        Me.lblWidth.Size = New System.Drawing.Size(75, 20)
        Me.lblWidth.TabIndex = 73
        Me.lblWidth.Text = "Width: 1"
        '
        'lineHeight
        '
        Me.lineHeight.BackColor = System.Drawing.SystemColors.WindowText
        Me.lineHeight.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lineHeight.Location = New System.Drawing.Point(5, 642)
        Me.lineHeight.Name = "lineHeight"
        Me.lineHeight.Size = New System.Drawing.Size(634, 58)
        Me.lineHeight.TabIndex = 72
        '
        'LineWidth
        '
        Me.LineWidth.BackColor = System.Drawing.SystemColors.WindowText
        Me.LineWidth.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LineWidth.Location = New System.Drawing.Point(946, 88)
        Me.LineWidth.Name = "LineWidth"
        Me.LineWidth.Size = New System.Drawing.Size(58, 368)
        Me.LineWidth.TabIndex = 71
        '
        'TrackBar2
        '
        Me.TrackBar2.BackColor = System.Drawing.Color.OrangeRed
        Me.TrackBar2.Location = New System.Drawing.Point(2, 310)
        Me.TrackBar2.Margin = New System.Windows.Forms.Padding(2)
        Me.TrackBar2.Maximum = 300
        Me.TrackBar2.Minimum = 60
        Me.TrackBar2.Name = "TrackBar2"
        Me.TrackBar2.Size = New System.Drawing.Size(480, 45)
        Me.TrackBar2.TabIndex = 70
        Me.TrackBar2.Value = 120
        '
        'TrackBar1
        '
        Me.TrackBar1.BackColor = System.Drawing.Color.OrangeRed
        Me.TrackBar1.Location = New System.Drawing.Point(2, 210)
        Me.TrackBar1.Margin = New System.Windows.Forms.Padding(2)
        Me.TrackBar1.Maximum = 300
        Me.TrackBar1.Minimum = 60
        Me.TrackBar1.Name = "TrackBar1"
        Me.TrackBar1.Size = New System.Drawing.Size(480, 45)
        Me.TrackBar1.TabIndex = 69
        Me.TrackBar1.Value = 120
        '
        'cmdApply
        '
        Me.cmdApply.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdApply.Location = New System.Drawing.Point(146, 265)
        Me.cmdApply.Margin = New System.Windows.Forms.Padding(2)
        Me.cmdApply.Name = "cmdApply"
        Me.cmdApply.Size = New System.Drawing.Size(110, 31)
        Me.cmdApply.TabIndex = 68
        Me.cmdApply.Text = "Apply"
        Me.cmdApply.UseVisualStyleBackColor = True
        '
        'FrmSetResize
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackgroundImage = Global.DraraFen.My.Resources.Resources.lgrey016
        Me.ClientSize = New System.Drawing.Size(1522, 830)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.lblHeader)
        Me.Controls.Add(Me.lblHeight)
        Me.Controls.Add(Me.lblWidth)
        Me.Controls.Add(Me.lineHeight)
        Me.Controls.Add(Me.LineWidth)
        Me.Controls.Add(Me.TrackBar2)
        Me.Controls.Add(Me.TrackBar1)
        Me.Controls.Add(Me.cmdApply)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmSetResize"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DraraFen - Set Screen Resolution"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.TrackBar2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBar1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents cmdClose As Button
    Friend WithEvents lblHeader As Label
    Friend WithEvents lblHeight As Label
    Friend WithEvents lblWidth As Label
    Public WithEvents lineHeight As Label
    Public WithEvents LineWidth As Label
    Private WithEvents TrackBar2 As TrackBar
    Private WithEvents TrackBar1 As TrackBar
    Friend WithEvents cmdApply As Button
End Class
