<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmAgreement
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmAgreement))
        Me.cmdAccept = New System.Windows.Forms.Button
        Me.cmdDecline = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel
        Me.cmdRegister = New System.Windows.Forms.Button
        Me.Label33 = New System.Windows.Forms.Label
        Me.txtCompanyPhone1 = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.txtCompanyAddress1 = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.txtCompanyContact = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.txtCompanyName = New System.Windows.Forms.TextBox
        Me.txtCompanyAddress2 = New System.Windows.Forms.TextBox
        Me.txtCompanyEmail = New System.Windows.Forms.TextBox
        Me.Label263 = New System.Windows.Forms.Label
        Me.txtAffiliation = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtCompanyEmail1 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'cmdAccept
        '
        Me.cmdAccept.Enabled = False
        Me.cmdAccept.Location = New System.Drawing.Point(633, 306)
        Me.cmdAccept.Name = "cmdAccept"
        Me.cmdAccept.Size = New System.Drawing.Size(75, 23)
        Me.cmdAccept.TabIndex = 0
        Me.cmdAccept.Text = "Accept"
        Me.cmdAccept.UseVisualStyleBackColor = True
        '
        'cmdDecline
        '
        Me.cmdDecline.Enabled = False
        Me.cmdDecline.Location = New System.Drawing.Point(774, 306)
        Me.cmdDecline.Name = "cmdDecline"
        Me.cmdDecline.Size = New System.Drawing.Size(75, 23)
        Me.cmdDecline.TabIndex = 1
        Me.cmdDecline.Text = "Decline"
        Me.cmdDecline.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(567, 49)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(340, 20)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "License Agreement"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox1.Location = New System.Drawing.Point(567, 92)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.Size = New System.Drawing.Size(349, 196)
        Me.RichTextBox1.TabIndex = 4
        Me.RichTextBox1.TabStop = False
        Me.RichTextBox1.Text = resources.GetString("RichTextBox1.Text")
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(664, 342)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(146, 20)
        Me.LinkLabel1.TabIndex = 654
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Set Up Instructions"
        '
        'cmdRegister
        '
        Me.cmdRegister.BackColor = System.Drawing.SystemColors.Control
        Me.cmdRegister.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdRegister.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRegister.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdRegister.Location = New System.Drawing.Point(211, 298)
        Me.cmdRegister.Name = "cmdRegister"
        Me.cmdRegister.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdRegister.Size = New System.Drawing.Size(123, 30)
        Me.cmdRegister.TabIndex = 754
        Me.cmdRegister.TabStop = False
        Me.cmdRegister.Text = "Register"
        Me.cmdRegister.UseVisualStyleBackColor = True
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label33.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.Location = New System.Drawing.Point(21, 123)
        Me.Label33.Name = "Label33"
        Me.Label33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label33.Size = New System.Drawing.Size(111, 15)
        Me.Label33.TabIndex = 746
        Me.Label33.Text = "Contact Name:"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCompanyPhone1
        '
        Me.txtCompanyPhone1.AcceptsReturn = True
        Me.txtCompanyPhone1.BackColor = System.Drawing.SystemColors.Window
        Me.txtCompanyPhone1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCompanyPhone1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompanyPhone1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCompanyPhone1.Location = New System.Drawing.Point(133, 202)
        Me.txtCompanyPhone1.MaxLength = 25
        Me.txtCompanyPhone1.Name = "txtCompanyPhone1"
        Me.txtCompanyPhone1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCompanyPhone1.Size = New System.Drawing.Size(107, 22)
        Me.txtCompanyPhone1.TabIndex = 4
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label32.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Location = New System.Drawing.Point(35, 150)
        Me.Label32.Name = "Label32"
        Me.Label32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label32.Size = New System.Drawing.Size(97, 15)
        Me.Label32.TabIndex = 745
        Me.Label32.Text = "Address:"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label34.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label34.Location = New System.Drawing.Point(18, 96)
        Me.Label34.Name = "Label34"
        Me.Label34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label34.Size = New System.Drawing.Size(114, 15)
        Me.Label34.TabIndex = 747
        Me.Label34.Text = "Company Name:"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label31.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(35, 177)
        Me.Label31.Name = "Label31"
        Me.Label31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label31.Size = New System.Drawing.Size(97, 15)
        Me.Label31.TabIndex = 744
        Me.Label31.Text = "City, State, Zip:"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCompanyAddress1
        '
        Me.txtCompanyAddress1.AcceptsReturn = True
        Me.txtCompanyAddress1.BackColor = System.Drawing.SystemColors.Window
        Me.txtCompanyAddress1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCompanyAddress1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompanyAddress1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCompanyAddress1.Location = New System.Drawing.Point(133, 148)
        Me.txtCompanyAddress1.MaxLength = 60
        Me.txtCompanyAddress1.Name = "txtCompanyAddress1"
        Me.txtCompanyAddress1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCompanyAddress1.Size = New System.Drawing.Size(401, 22)
        Me.txtCompanyAddress1.TabIndex = 2
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label30.Location = New System.Drawing.Point(35, 204)
        Me.Label30.Name = "Label30"
        Me.Label30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label30.Size = New System.Drawing.Size(97, 15)
        Me.Label30.TabIndex = 743
        Me.Label30.Text = "Phone:"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCompanyContact
        '
        Me.txtCompanyContact.AcceptsReturn = True
        Me.txtCompanyContact.BackColor = System.Drawing.SystemColors.Window
        Me.txtCompanyContact.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCompanyContact.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompanyContact.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCompanyContact.Location = New System.Drawing.Point(133, 121)
        Me.txtCompanyContact.MaxLength = 50
        Me.txtCompanyContact.Name = "txtCompanyContact"
        Me.txtCompanyContact.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCompanyContact.Size = New System.Drawing.Size(401, 22)
        Me.txtCompanyContact.TabIndex = 1
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label27.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(246, 204)
        Me.Label27.Name = "Label27"
        Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label27.Size = New System.Drawing.Size(46, 17)
        Me.Label27.TabIndex = 742
        Me.Label27.Text = "Email:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCompanyName
        '
        Me.txtCompanyName.AcceptsReturn = True
        Me.txtCompanyName.BackColor = System.Drawing.SystemColors.Window
        Me.txtCompanyName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCompanyName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompanyName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCompanyName.Location = New System.Drawing.Point(133, 94)
        Me.txtCompanyName.MaxLength = 50
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCompanyName.Size = New System.Drawing.Size(401, 22)
        Me.txtCompanyName.TabIndex = 0
        '
        'txtCompanyAddress2
        '
        Me.txtCompanyAddress2.AcceptsReturn = True
        Me.txtCompanyAddress2.BackColor = System.Drawing.SystemColors.Window
        Me.txtCompanyAddress2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCompanyAddress2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompanyAddress2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCompanyAddress2.Location = New System.Drawing.Point(133, 175)
        Me.txtCompanyAddress2.MaxLength = 50
        Me.txtCompanyAddress2.Name = "txtCompanyAddress2"
        Me.txtCompanyAddress2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCompanyAddress2.Size = New System.Drawing.Size(401, 22)
        Me.txtCompanyAddress2.TabIndex = 3
        '
        'txtCompanyEmail
        '
        Me.txtCompanyEmail.AcceptsReturn = True
        Me.txtCompanyEmail.BackColor = System.Drawing.SystemColors.Window
        Me.txtCompanyEmail.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCompanyEmail.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompanyEmail.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCompanyEmail.Location = New System.Drawing.Point(295, 202)
        Me.txtCompanyEmail.MaxLength = 75
        Me.txtCompanyEmail.Name = "txtCompanyEmail"
        Me.txtCompanyEmail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCompanyEmail.Size = New System.Drawing.Size(239, 22)
        Me.txtCompanyEmail.TabIndex = 5
        '
        'Label263
        '
        Me.Label263.BackColor = System.Drawing.Color.Transparent
        Me.Label263.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label263.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label263.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label263.Location = New System.Drawing.Point(32, 259)
        Me.Label263.Name = "Label263"
        Me.Label263.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label263.Size = New System.Drawing.Size(190, 15)
        Me.Label263.TabIndex = 748
        Me.Label263.Text = "Affiliation (ie NJN, SJR, CAJP):"
        Me.Label263.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAffiliation
        '
        Me.txtAffiliation.AcceptsReturn = True
        Me.txtAffiliation.BackColor = System.Drawing.SystemColors.Window
        Me.txtAffiliation.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAffiliation.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAffiliation.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAffiliation.Location = New System.Drawing.Point(225, 256)
        Me.txtAffiliation.MaxLength = 50
        Me.txtAffiliation.Name = "txtAffiliation"
        Me.txtAffiliation.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAffiliation.Size = New System.Drawing.Size(309, 22)
        Me.txtAffiliation.TabIndex = 7
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(138, 231)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(153, 17)
        Me.Label19.TabIndex = 755
        Me.Label19.Text = "Re-Confirm Email:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCompanyEmail1
        '
        Me.txtCompanyEmail1.AcceptsReturn = True
        Me.txtCompanyEmail1.BackColor = System.Drawing.SystemColors.Window
        Me.txtCompanyEmail1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCompanyEmail1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompanyEmail1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCompanyEmail1.Location = New System.Drawing.Point(295, 229)
        Me.txtCompanyEmail1.MaxLength = 75
        Me.txtCompanyEmail1.Name = "txtCompanyEmail1"
        Me.txtCompanyEmail1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCompanyEmail1.Size = New System.Drawing.Size(239, 22)
        Me.txtCompanyEmail1.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(163, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(340, 20)
        Me.Label2.TabIndex = 756
        Me.Label2.Text = "Registration"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label17.Location = New System.Drawing.Point(549, 49)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(3, 310)
        Me.Label17.TabIndex = 757
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(12, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(907, 20)
        Me.Label3.TabIndex = 758
        Me.Label3.Text = "Register DraraFen and then Accept or Decline the License Agreement"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FrmAgreement
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackgroundImage = My.Resources.Resources.lgrey016
        Me.ClientSize = New System.Drawing.Size(931, 381)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmdRegister)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.txtCompanyPhone1)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.txtCompanyAddress1)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.txtCompanyContact)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.txtCompanyName)
        Me.Controls.Add(Me.txtCompanyAddress2)
        Me.Controls.Add(Me.txtCompanyEmail)
        Me.Controls.Add(Me.Label263)
        Me.Controls.Add(Me.txtAffiliation)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.txtCompanyEmail1)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdDecline)
        Me.Controls.Add(Me.cmdAccept)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FrmAgreement"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DraraFen - Agreement"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdAccept As System.Windows.Forms.Button
    Friend WithEvents cmdDecline As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Public WithEvents cmdRegister As System.Windows.Forms.Button
    Public WithEvents Label33 As System.Windows.Forms.Label
    Public WithEvents txtCompanyPhone1 As System.Windows.Forms.TextBox
    Public WithEvents Label32 As System.Windows.Forms.Label
    Public WithEvents Label34 As System.Windows.Forms.Label
    Public WithEvents Label31 As System.Windows.Forms.Label
    Public WithEvents txtCompanyAddress1 As System.Windows.Forms.TextBox
    Public WithEvents Label30 As System.Windows.Forms.Label
    Public WithEvents txtCompanyContact As System.Windows.Forms.TextBox
    Public WithEvents Label27 As System.Windows.Forms.Label
    Public WithEvents txtCompanyName As System.Windows.Forms.TextBox
    Public WithEvents txtCompanyAddress2 As System.Windows.Forms.TextBox
    Public WithEvents txtCompanyEmail As System.Windows.Forms.TextBox
    Public WithEvents Label263 As System.Windows.Forms.Label
    Public WithEvents txtAffiliation As System.Windows.Forms.TextBox
    Public WithEvents Label19 As System.Windows.Forms.Label
    Public WithEvents txtCompanyEmail1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
