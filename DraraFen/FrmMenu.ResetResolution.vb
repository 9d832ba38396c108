' Handles two menu links: one hides the choice panel, the other opens the resize form, stores 1 in
' m_shoWhereToGo and closes this menu.
Imports System.Data.SqlClient
Imports System.IO.Ports
Imports CrystalDecisions.CrystalReports.Engine
Imports Microsoft.Office.Interop

Partial Public Class FrmMenu
    Inherits System.Windows.Forms.Form

    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked
        PnlWhichOne.Visible = False
    End Sub

    Private Sub CmdResetResolution_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdResetResolution.Click
        My.Forms.FrmSetResize.Show()
        ' Assigned before Me.Close(), so the value is already set while this form closes.
        m_shoWhereToGo = 1
        Me.Close()
    End Sub
End Class
