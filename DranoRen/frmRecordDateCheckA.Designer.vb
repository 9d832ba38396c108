<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRecordDateCheckA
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
        Me.TimerCallSub = New System.Windows.Forms.Timer(Me.components)
        Me.TimerCheck4ShutDown = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        'TimerCallSub
        Me.TimerCallSub.Interval = 2000
        'TimerCheck4ShutDown
        Me.TimerCheck4ShutDown.Interval = 5000
        'frmRecordDateCheckA
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 346)
        Me.Name = "frmRecordDateCheckA"
        Me.ShowInTaskbar = False
        Me.Text = "frmRecordDateCheckA"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TimerCallSub As System.Windows.Forms.Timer
    Friend WithEvents TimerCheck4ShutDown As System.Windows.Forms.Timer
End Class
