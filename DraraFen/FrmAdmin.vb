' Partial form class that holds the designer's controls and the OleDb connections, commands,
' adapters and tables its other code works with. One connection is built from three joined
' module-level strings, and seven more each come from their own module-level path. Each of the
' five numbered database connections gets two commands. All of these are created when the form is
' built, but none is opened here.
Imports System.Data.OleDb

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmAdmin
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the components throws.
        Try
            ' When disposing is False the call comes from finalization, so the managed components
            ' are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cmdBulkTransfer As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents lstDB As System.Windows.Forms.ListBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel

#Region "Variables"
    '------------------------------------------
    'local copy of connection objects...
    Private m_Connection As New System.Data.OleDb.OleDbConnection(p_strConnectionString & p_strDraraFenPath & p_strMainPassword)
    ''' <summary>
    ''' Each connection string is read from a module-level value when the form object is created, so
    ''' those values must be set before the form is made.
    ''' </summary>
    Private m_Connection4 As New System.Data.OleDb.OleDbConnection(p_strOnlinePath4)
    Private m_ConnectionDB1 As New System.Data.OleDb.OleDbConnection(p_strOnlinePathDB(1))
    Private m_ConnectionDB2 As New System.Data.OleDb.OleDbConnection(p_strOnlinePathDB(2))
    Private m_ConnectionDB3 As New System.Data.OleDb.OleDbConnection(p_strOnlinePathDB(3))
    Private m_ConnectionDB4 As New System.Data.OleDb.OleDbConnection(p_strOnlinePathDB(4))
    Private m_ConnectionDB5 As New System.Data.OleDb.OleDbConnection(p_strOnlinePathDB(5))
    Private m_ConnectionW As New System.Data.OleDb.OleDbConnection(p_strOnlinePathW)

    'sql variables...
    Private m_command As New System.Data.OleDb.OleDbCommand("", m_Connection)
    ''' <summary>
    ''' Every command starts with empty text, so its CommandText must be set before it is executed.
    ''' </summary>
    Private m_commandDB1 As New System.Data.OleDb.OleDbCommand("", m_ConnectionDB1)
    Private m_commandDB2 As New System.Data.OleDb.OleDbCommand("", m_ConnectionDB2)
    Private m_commandDB3 As New System.Data.OleDb.OleDbCommand("", m_ConnectionDB3)
    Private m_commandDB4 As New System.Data.OleDb.OleDbCommand("", m_ConnectionDB4)
    Private m_commandDB5 As New System.Data.OleDb.OleDbCommand("", m_ConnectionDB5)
    ''' <summary>
    ''' This second command shares the DB1 connection, so it depends on that connection's open or
    ''' closed state.
    ''' </summary>
    Private m_commandUserDB1 As New System.Data.OleDb.OleDbCommand("", m_ConnectionDB1)
    Private m_commandUserDB2 As New System.Data.OleDb.OleDbCommand("", m_ConnectionDB2)
    Private m_commandUserDB3 As New System.Data.OleDb.OleDbCommand("", m_ConnectionDB3)
    Private m_commandUserDB4 As New System.Data.OleDb.OleDbCommand("", m_ConnectionDB4)
    Private m_commandUserDB5 As New System.Data.OleDb.OleDbCommand("", m_ConnectionDB5)
    Private m_daDataAdapter As OleDb.OleDbDataAdapter
    Private m_daDataAdapterOnline As OleDb.OleDbDataAdapter
    Private m_recSelect As New DataTable
    Private m_recSelect1 As New DataTable
    Private m_recSelect2 As New DataTable
    Private m_recSelectD As New DataTable

    Private m_shoWhereToGo As Short
    Private m_strSQL As String
    Private m_shoOnline As Short
    Private m_shoFirstTime As Short
    Private m_strOldClick As String = "< Select All >"
    Private m_lngTotalAccounts As Long
    Private m_lngPlaced As Long
    Private m_shoCloseRequest As Short
    Private m_shoLastPop As Short
    Private m_shoDebtorNotes As Short
    Private m_shoCancel As Short
    Private m_shoLinda As Short
    ''' <summary>
    ''' Upper bound 5 gives six elements, indices 0 to 5.
    ''' </summary>
    Private m_shoUseLO(5) As Short
    Private m_strErrorLine As String
    Private m_shoUseDatabase As Short
    Private m_lngReturn As Long
    Private m_strWhichRead As String
#End Region

    ''' <summary>
    ''' Field initializers, including all the connections above, have already run before
    ''' InitializeComponent is called.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
