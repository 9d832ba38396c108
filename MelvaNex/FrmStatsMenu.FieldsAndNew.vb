' Holds the form's data-access state: a main OleDb connection whose string joins a base string, a
' path and a password, six more connections from online path strings, two tables, and a command
' tied to the W connection. The constructor only builds the designer components.
Imports System.Data.OleDb

Partial Public Class FrmStatsMenu
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Private m_Connection As New OleDbConnection(p_strConnectionString & p_strDraraFenPath & p_strMainPassword)
    Private m_ConnectionDB1 As New OleDbConnection(p_strOnlinePathDB1)
    Private m_ConnectionDB2 As New OleDbConnection(p_strOnlinePathDB2)
    Private m_ConnectionDB3 As New OleDbConnection(p_strOnlinePathDB3)
    Private m_ConnectionDB4 As New OleDbConnection(p_strOnlinePathDB4)
    Private m_ConnectionDB5 As New OleDbConnection(p_strOnlinePathDB5)
    Private m_ConnectionW As New OleDbConnection(p_strOnlinePathW)
    Private m_recSelect As New DataTable
    Private m_recSelect1 As New DataTable
    ''' <summary>
    ''' The command text starts empty, so it must be set before the command is executed.
    ''' </summary>
    Private m_commandW As New OleDbCommand("", m_ConnectionW)
    ''' <summary>
    ''' Upper bound 5 gives six elements, indices 0 to 5.
    ''' </summary>
    Private m_shoUseLO(5) As Short

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sitting in Finally, the base form is disposed even if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
