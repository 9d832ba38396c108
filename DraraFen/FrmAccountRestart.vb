Public Class FrmAccountRestart
    Private Sub FrmAccountRestart_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FrmAccount.Show()
    End Sub


    Private Sub FrmAccountRestart_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        ' Closing raises FormClosed, which shows the account screen again. The close is posted so
        ' it runs once the account screen that showed this form has finished closing (Mono raises
        ' Shown inside Show, where Windows posts it).
        Me.BeginInvoke(New MethodInvoker(AddressOf Me.Close))

    End Sub

End Class
