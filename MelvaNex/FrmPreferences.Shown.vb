' When the form is shown it is maximized, then either clears a pending return flag or shows a
' picker panel when several databases are listed, otherwise setting the database number from the
' single entry.
Partial Public Class FrmPreferences
    Inherits System.Windows.Forms.Form

    Private Sub frmPreferences_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        Me.WindowState = FormWindowState.Maximized
        Application.DoEvents()
        If p_shoPreferencesReturn = 1 Then
            p_shoPreferencesReturn = 0
        Else
            If Me.LstDB.Items.Count > 1 Then
                Me.Panel1.BringToFront()
                Me.Panel1.Visible = True
                ' Returning here skips DoOnShow.
                Exit Sub
            End If
            ' Only the entry's last character is read, so an entry ending in "3" gives 3 and one
            ' ending in a non-digit gives 0.
            p_shoDataBase = CShort(Val(Microsoft.VisualBasic.Right(CStr(Me.LstDB.Items(0)), 1)))
        End If
        DoOnShow()
    End Sub
End Class
