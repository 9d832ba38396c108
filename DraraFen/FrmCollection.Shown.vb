' When the form first appears it maximizes, copies five shared settings, and then either shows
' Panel1 so the user can double-click a database in lstDB or, with only one entry, picks that one
' at once; both paths set p_shoDataBase from the entry's last character before DoOnShow.
Partial Public Class FrmCollection
    Inherits System.Windows.Forms.Form

    Public WithEvents Line49 As System.Windows.Forms.Label
    Public WithEvents Line50 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents cmdPopSelectAccounts As System.Windows.Forms.Button
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label

#Region "FrmCollection Shown event"

    Private Sub FrmCollection_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        ResizePullDowns()

        WindowState = FormWindowState.Maximized
        ' Lets the maximized window repaint before the remaining setup runs.
        Application.DoEvents()

        ' Copies entries 1 to 5 only, so index 0 of either array is untouched.
        For l_IntCount As Long = 1 To 5
            m_shoUseLO(l_IntCount) = p_shoUseLO(l_IntCount)
        Next l_IntCount

        If lstDB.Items.Count > 1 Then
            Panel1.BringToFront()
            Panel1.Visible = True
        Else
            ' An entry ending in "3" gives 3, and a non-digit last character gives 0 from Val.
            p_shoDataBase = Val(Strings.Right(lstDB.Items(0), 1))

            If p_strCompanyID = p_strBrisanixID Then
                Label15.Visible = True
                Label16.Visible = True
            End If
            Call DoOnShow()
        End If
    End Sub

#End Region

    Private Sub LstDB_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstDB.DoubleClick
        ' SelectedIndex is -1 when nothing is selected, and then no database is chosen.
        If sender.SelectedIndex > -1 Then
            p_shoDataBase = Val(Strings.Right(sender.Text, 1))
            Panel1.Visible = False
            ' Lets the hidden panel repaint before DoOnShow runs.
            Application.DoEvents()
            Call DoOnShow()
        End If
    End Sub


End Class
