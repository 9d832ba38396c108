Partial Public Class FrmLogin
    Inherits System.Windows.Forms.Form

    Public WithEvents lblCompanyName As System.Windows.Forms.Label
    Public WithEvents LblCompanyID As System.Windows.Forms.Label
    Public WithEvents lstAccounts As System.Windows.Forms.ListBox
    Public WithEvents LstMain As System.Windows.Forms.ListBox

#Region "Form Load Event"
    ' ***********************************************************************************
    '   Description:    Run when the form loads
    '   Parameters:     sender - Object that initiated this event (i.e. the form)
    '                   e - Information about any parameters that were passed with this event
    Private Sub FrmLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Resizing runs before DoEvents, so the repaint that DoEvents lets through shows the
        ' fitted layout.
        SetResolution() ' Set form resolution

        'Check if test DB then set seeline to 1 to show datagrid lines' 06/22/12
        If p_strCompanyID = p_strBrisanixID Or p_strCompanyID = p_strBrisanixTestIDHank Or p_strCompanyID = p_strBrisanixTestIDBrisanix Then p_shoBrisanixSeeLine = 1

        ' DoEvents handles queued window messages before Load returns, so the form can paint. It
        ' also lets queued clicks and keystrokes run their handlers now, while the form is still
        ' loading.
        Application.DoEvents()

    End Sub
#End Region


End Class
