Public Class FrmAccountRestart
    Private Sub FrmAccountRestart_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        FrmAccount.Show()
    End Sub


    Private Sub FrmAccountRestart_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        ' Closing here raises FormClosed, which shows the account screen again.
        Me.Close()

    End Sub

End Class
