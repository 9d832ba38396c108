' Keeps the late-payments label and button hidden while the all-payments box is ticked, and
' visible whenever it is cleared.
Partial Public Class FrmToDoList
    Inherits System.Windows.Forms.Form

    Private Sub ChkAllPayments_CheckedChanged(sender As Object, e As EventArgs) Handles chkAllPayments.CheckedChanged
        ' Both controls always change together, so neither one is ever shown without the other.
        If chkAllPayments.Checked Then
            lblLatePayments.Visible = False
            cmdLatePayments.Visible = False
        Else
            lblLatePayments.Visible = True
            cmdLatePayments.Visible = True
        End If
    End Sub
End Class
