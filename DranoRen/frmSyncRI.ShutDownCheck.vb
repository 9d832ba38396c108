' Each timer tick closes the form once the field m_shoStartTimer equals 1.
Option Strict On
Option Explicit On

Imports System.IO.Ports


Partial Public Class frmSyncRI
    Inherits System.Windows.Forms.Form

    Private Sub TimerCheck4ShutDown_Tick(sender As Object, e As EventArgs) Handles TimerCheck4ShutDown.Tick
        ' Any other value leaves the form open until a later tick.
        If m_shoStartTimer = 1 Then Me.Close()
    End Sub

End Class
