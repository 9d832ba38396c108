<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmShutDown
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
        Me.TimerUser = New System.Windows.Forms.Timer(Me.components)
        Me.TimerSync = New System.Windows.Forms.Timer(Me.components)
        Me.TimerUsersLogged = New System.Windows.Forms.Timer(Me.components)
        Me.TimerStart = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'TimerUser
        '
        Me.TimerUser.Interval = 1000
        '
        'TimerSync
        '
        Me.TimerSync.Interval = 20000
        '
        'TimerUsersLogged
        '
        Me.TimerUsersLogged.Interval = 60000
        '
        'TimerStart
        '
        Me.TimerStart.Interval = 1000
        '
        'FrmShutDown
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(196, 89)
        Me.Name = "FrmShutDown"
        Me.ShowInTaskbar = False
        Me.Text = "frmShutDown"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TimerUser As System.Windows.Forms.Timer
    Friend WithEvents TimerSync As System.Windows.Forms.Timer
    Friend WithEvents TimerUsersLogged As System.Windows.Forms.Timer
    Friend WithEvents TimerStart As System.Windows.Forms.Timer
End Class
