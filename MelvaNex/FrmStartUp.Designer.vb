<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmStartUp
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
        Me.cmdDefault7 = New System.Windows.Forms.Button()
        Me.cmdColor7 = New System.Windows.Forms.Button()
        Me.cmdDefault1 = New System.Windows.Forms.Button()
        Me.cmdDefault5 = New System.Windows.Forms.Button()
        Me.cmdDefault3 = New System.Windows.Forms.Button()
        Me.cmdDefault4 = New System.Windows.Forms.Button()
        Me.cmdDefault6 = New System.Windows.Forms.Button()
        Me.cmdDefault2 = New System.Windows.Forms.Button()
        Me.cmdColor2 = New System.Windows.Forms.Button()
        Me.cmdColor3 = New System.Windows.Forms.Button()
        Me.cmdColor5 = New System.Windows.Forms.Button()
        Me.cmdColor6 = New System.Windows.Forms.Button()
        Me.cmdColor4 = New System.Windows.Forms.Button()
        Me.cmdColor1 = New System.Windows.Forms.Button()
        Me.TimerToFrom = New System.Windows.Forms.Timer(Me.components)
        Me.TimerStillHere = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'cmdDefault7
        '
        Me.cmdDefault7.Location = New System.Drawing.Point(182, 32)
        Me.cmdDefault7.Name = "cmdDefault7"
        Me.cmdDefault7.Size = New System.Drawing.Size(54, 20)
        Me.cmdDefault7.TabIndex = 1561
        Me.cmdDefault7.Text = "Default 7"
        Me.cmdDefault7.UseVisualStyleBackColor = True
        Me.cmdDefault7.Visible = False
        '
        'cmdColor7
        '
        Me.cmdColor7.Location = New System.Drawing.Point(124, 32)
        Me.cmdColor7.Name = "cmdColor7"
        Me.cmdColor7.Size = New System.Drawing.Size(54, 20)
        Me.cmdColor7.TabIndex = 1560
        Me.cmdColor7.Text = "Color 7"
        Me.cmdColor7.UseVisualStyleBackColor = True
        Me.cmdColor7.Visible = False
        '
        'cmdDefault1
        '
        Me.cmdDefault1.BackColor = System.Drawing.Color.Transparent
        Me.cmdDefault1.ForeColor = System.Drawing.Color.Red
        Me.cmdDefault1.Location = New System.Drawing.Point(64, 11)
        Me.cmdDefault1.Name = "cmdDefault1"
        Me.cmdDefault1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cmdDefault1.Size = New System.Drawing.Size(54, 20)
        Me.cmdDefault1.TabIndex = 1559
        Me.cmdDefault1.Text = "Default 1"
        Me.cmdDefault1.UseVisualStyleBackColor = False
        Me.cmdDefault1.Visible = False
        '
        'cmdDefault5
        '
        Me.cmdDefault5.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.cmdDefault5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdDefault5.Location = New System.Drawing.Point(124, 72)
        Me.cmdDefault5.Name = "cmdDefault5"
        Me.cmdDefault5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cmdDefault5.Size = New System.Drawing.Size(54, 20)
        Me.cmdDefault5.TabIndex = 1558
        Me.cmdDefault5.Text = "Default 5"
        Me.cmdDefault5.UseVisualStyleBackColor = False
        Me.cmdDefault5.Visible = False
        '
        'cmdDefault3
        '
        Me.cmdDefault3.BackColor = System.Drawing.Color.AliceBlue
        Me.cmdDefault3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.cmdDefault3.Location = New System.Drawing.Point(64, 51)
        Me.cmdDefault3.Name = "cmdDefault3"
        Me.cmdDefault3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cmdDefault3.Size = New System.Drawing.Size(54, 20)
        Me.cmdDefault3.TabIndex = 1557
        Me.cmdDefault3.Text = "Default 3"
        Me.cmdDefault3.UseVisualStyleBackColor = False
        Me.cmdDefault3.Visible = False
        '
        'cmdDefault4
        '
        Me.cmdDefault4.BackColor = System.Drawing.Color.LightCyan
        Me.cmdDefault4.ForeColor = System.Drawing.Color.DarkTurquoise
        Me.cmdDefault4.Location = New System.Drawing.Point(64, 72)
        Me.cmdDefault4.Name = "cmdDefault4"
        Me.cmdDefault4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cmdDefault4.Size = New System.Drawing.Size(54, 20)
        Me.cmdDefault4.TabIndex = 1556
        Me.cmdDefault4.Text = "Default 4"
        Me.cmdDefault4.UseVisualStyleBackColor = False
        Me.cmdDefault4.Visible = False
        '
        'cmdDefault6
        '
        Me.cmdDefault6.BackColor = System.Drawing.Color.PeachPuff
        Me.cmdDefault6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdDefault6.Location = New System.Drawing.Point(182, 11)
        Me.cmdDefault6.Name = "cmdDefault6"
        Me.cmdDefault6.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cmdDefault6.Size = New System.Drawing.Size(54, 20)
        Me.cmdDefault6.TabIndex = 1555
        Me.cmdDefault6.Text = "Default 6"
        Me.cmdDefault6.UseVisualStyleBackColor = False
        Me.cmdDefault6.Visible = False
        '
        'cmdDefault2
        '
        Me.cmdDefault2.BackColor = System.Drawing.Color.Gainsboro
        Me.cmdDefault2.ForeColor = System.Drawing.Color.Maroon
        Me.cmdDefault2.Location = New System.Drawing.Point(64, 32)
        Me.cmdDefault2.Name = "cmdDefault2"
        Me.cmdDefault2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cmdDefault2.Size = New System.Drawing.Size(54, 20)
        Me.cmdDefault2.TabIndex = 1554
        Me.cmdDefault2.Text = "Default 2"
        Me.cmdDefault2.UseVisualStyleBackColor = False
        Me.cmdDefault2.Visible = False
        '
        'cmdColor2
        '
        Me.cmdColor2.BackColor = System.Drawing.Color.Yellow
        Me.cmdColor2.Location = New System.Drawing.Point(10, 32)
        Me.cmdColor2.Name = "cmdColor2"
        Me.cmdColor2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cmdColor2.Size = New System.Drawing.Size(54, 20)
        Me.cmdColor2.TabIndex = 1553
        Me.cmdColor2.Text = "Color 2"
        Me.cmdColor2.UseVisualStyleBackColor = False
        Me.cmdColor2.Visible = False
        '
        'cmdColor3
        '
        Me.cmdColor3.BackColor = System.Drawing.Color.LawnGreen
        Me.cmdColor3.Location = New System.Drawing.Point(10, 51)
        Me.cmdColor3.Name = "cmdColor3"
        Me.cmdColor3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cmdColor3.Size = New System.Drawing.Size(54, 20)
        Me.cmdColor3.TabIndex = 1552
        Me.cmdColor3.Text = "Color 3"
        Me.cmdColor3.UseVisualStyleBackColor = False
        Me.cmdColor3.Visible = False
        '
        'cmdColor5
        '
        Me.cmdColor5.BackColor = System.Drawing.Color.Plum
        Me.cmdColor5.Location = New System.Drawing.Point(124, 51)
        Me.cmdColor5.Name = "cmdColor5"
        Me.cmdColor5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cmdColor5.Size = New System.Drawing.Size(54, 20)
        Me.cmdColor5.TabIndex = 1551
        Me.cmdColor5.Text = "Color 5"
        Me.cmdColor5.UseVisualStyleBackColor = False
        Me.cmdColor5.Visible = False
        '
        'cmdColor6
        '
        Me.cmdColor6.BackColor = System.Drawing.Color.Gold
        Me.cmdColor6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.cmdColor6.Location = New System.Drawing.Point(124, 11)
        Me.cmdColor6.Name = "cmdColor6"
        Me.cmdColor6.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cmdColor6.Size = New System.Drawing.Size(54, 20)
        Me.cmdColor6.TabIndex = 1550
        Me.cmdColor6.Text = "Color 6"
        Me.cmdColor6.UseVisualStyleBackColor = False
        Me.cmdColor6.Visible = False
        '
        'cmdColor4
        '
        Me.cmdColor4.BackColor = System.Drawing.Color.Aquamarine
        Me.cmdColor4.Location = New System.Drawing.Point(10, 72)
        Me.cmdColor4.Name = "cmdColor4"
        Me.cmdColor4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cmdColor4.Size = New System.Drawing.Size(54, 20)
        Me.cmdColor4.TabIndex = 1549
        Me.cmdColor4.Text = "Color 4"
        Me.cmdColor4.UseVisualStyleBackColor = False
        Me.cmdColor4.Visible = False
        '
        'cmdColor1
        '
        Me.cmdColor1.BackColor = System.Drawing.Color.Orange
        Me.cmdColor1.Location = New System.Drawing.Point(10, 11)
        Me.cmdColor1.Name = "cmdColor1"
        Me.cmdColor1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.cmdColor1.Size = New System.Drawing.Size(54, 20)
        Me.cmdColor1.TabIndex = 1548
        Me.cmdColor1.Text = "Color 1"
        Me.cmdColor1.UseVisualStyleBackColor = False
        Me.cmdColor1.Visible = False
        '
        'TimerToFrom
        '
        Me.TimerToFrom.Interval = 20000
        '
        'TimerStillHere
        '
        '
        'FrmStartUp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.lgrey016
        Me.ClientSize = New System.Drawing.Size(434, 209)
        Me.Controls.Add(Me.cmdDefault7)
        Me.Controls.Add(Me.cmdColor7)
        Me.Controls.Add(Me.cmdDefault1)
        Me.Controls.Add(Me.cmdDefault5)
        Me.Controls.Add(Me.cmdDefault3)
        Me.Controls.Add(Me.cmdDefault4)
        Me.Controls.Add(Me.cmdDefault6)
        Me.Controls.Add(Me.cmdDefault2)
        Me.Controls.Add(Me.cmdColor2)
        Me.Controls.Add(Me.cmdColor3)
        Me.Controls.Add(Me.cmdColor5)
        Me.Controls.Add(Me.cmdColor6)
        Me.Controls.Add(Me.cmdColor4)
        Me.Controls.Add(Me.cmdColor1)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "FrmStartUp"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Form1"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents cmdDefault7 As Button
    Friend WithEvents cmdColor7 As Button
    Friend WithEvents cmdDefault1 As Button
    Friend WithEvents cmdDefault5 As Button
    Friend WithEvents cmdDefault3 As Button
    Friend WithEvents cmdDefault4 As Button
    Friend WithEvents cmdDefault6 As Button
    Friend WithEvents cmdDefault2 As Button
    Friend WithEvents cmdColor2 As Button
    Friend WithEvents cmdColor3 As Button
    Friend WithEvents cmdColor5 As Button
    Friend WithEvents cmdColor6 As Button
    Friend WithEvents cmdColor4 As Button
    Friend WithEvents cmdColor1 As Button
    Friend WithEvents TimerToFrom As Timer
    Friend WithEvents TimerStillHere As Timer
End Class
