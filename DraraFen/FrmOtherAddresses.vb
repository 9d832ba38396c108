' Holds the designer-side state of a Windows form that works with address records: its controls,
' OleDb connections to a main database and several online databases, one command for each of most
' of those connections, data adapters and in-memory tables. The connections and commands are built
' from program-wide path strings as soon as the form is created, so those values must be set
' before the form is instantiated. The constructor builds the controls, and Dispose releases the
' designer's component container before the base form cleans up.
Imports System.IO

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FrmOtherAddresses
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents LinkLabel1 As LinkLabel
    Friend WithEvents chkUpLow As CheckBox
    Friend WithEvents Panel3 As Panel
    Friend WithEvents Label32 As Label
    Friend WithEvents lstDB As ListBox
    Friend WithEvents LinkLabel2 As LinkLabel

    ''' <summary>
    ''' The connection string is formed by joining the provider string, database path and password
    ''' in that order, with no separator added; creating the connection does not open it.
    ''' </summary>
    Private m_Connection As New OleDb.OleDbConnection(p_strConnectionString & p_strDraraFenPath & p_strMainPassword)
    ''' <summary>
    ''' Each online connection reads slot 1 to 5 of p_strOnlinePathDB, so that array must reach
    ''' index 5 when the form is created, or construction fails.
    ''' </summary>
    Private m_ConnectionDB1 As New OleDb.OleDbConnection(p_strOnlinePathDB(1))
    Private m_ConnectionDB2 As New OleDb.OleDbConnection(p_strOnlinePathDB(2))
    Private m_ConnectionDB3 As New OleDb.OleDbConnection(p_strOnlinePathDB(3))
    Private m_ConnectionDB4 As New OleDb.OleDbConnection(p_strOnlinePathDB(4))
    Private m_ConnectionDB5 As New OleDb.OleDbConnection(p_strOnlinePathDB(5))
    Private m_ConnectionM As New OleDb.OleDbConnection(p_strOnlinePathM) 'Other Attorney Addresses
    Private m_ConnectionW As New OleDb.OleDbConnection(p_strOnlinePathW) 'Online Work file
    Private m_ConnectionZ As New OleDb.OleDbConnection(p_strOnlinePathZ) 'Negative Balance Report
    ''' <summary>
    ''' Each command starts with empty text and stays bound to one connection, so CommandText must
    ''' be assigned before it is executed.
    ''' </summary>
    Dim m_command As New OleDb.OleDbCommand("", m_Connection)
    Dim m_commandDB1 As New OleDb.OleDbCommand("", m_ConnectionDB1)
    Dim m_commandDB2 As New OleDb.OleDbCommand("", m_ConnectionDB2)
    Dim m_commandDB3 As New OleDb.OleDbCommand("", m_ConnectionDB3)
    Dim m_commandDB4 As New OleDb.OleDbCommand("", m_ConnectionDB4)
    Dim m_commandDB5 As New OleDb.OleDbCommand("", m_ConnectionDB5)
    Dim m_commandM As New OleDb.OleDbCommand("", m_ConnectionM)
    Dim m_commandW As New OleDb.OleDbCommand("", m_ConnectionW)
    Private m_daDataAdapter As OleDb.OleDbDataAdapter
    Private m_daDataAdapterOnline As OleDb.OleDbDataAdapter
    Private m_daDataAdapterW As OleDb.OleDbDataAdapter
    Private m_daDataAdapterZ As OleDb.OleDbDataAdapter
    Private m_recSelect As New DataTable
    Private m_recSelect1 As New DataTable
    Private m_recSelectO As New DataTable
    Private m_recSelectR As New DataTable
    Private m_recSelectW As New DataTable
    Private m_recSelectZ As New DataTable
    Private m_shoIsNew As Short = 0
    Private m_strWhoOpened As String
    Private m_shoIsLocked As Short
    Private m_shoAddressChanged As Short
    Private m_shoIDFieldsChanged As Short
    Private m_strSQL As String
    Private m_strIdNumber As String
    Private m_strLastName As String
    Private m_strFirstName As String
    Private m_strMailName1 As String
    Private m_strMailName2 As String
    Private m_strAddress1 As String
    Private m_strAddress2 As String
    Private m_strCity As String
    Private m_strState As String
    Private m_strZip As String
    Private m_strPhone1 As String
    Private m_strPhone2 As String
    Private m_strCell As String
    Private m_strFax As String
    Private m_strWebSite As String
    Private m_strEmail As String
    Private m_strOther1 As String
    Private m_strOther2 As String
    Private m_strNewIDNumber As String
    Private m_shoLinda As Short
    Private m_strSender As String
    Private m_strNeedZip As String
    Private m_strZipCity As String
    Private m_strZipState As String
    Private m_shoSkipShutDown As Short
    Private m_shoCanSave As Short
    ''' <summary>
    ''' An upper bound of 5 gives elements 0 to 5, so indices 1 to 5 can line up with the five
    ''' numbered online connections.
    ''' </summary>
    Private m_shoUseLO(5) As Short 'Online databases.
    Private m_strErrorLine As String
    Private m_shoUseDatabase As Short
    Private m_lngReturn As Long
    Private m_strWhichRead As String
    Private m_shoCancel As Short
    Private m_shoRePopDone As Short 'Combo boxes were set.

    ''' <summary>
    ''' The field initializers above run before InitializeComponent, so every connection and command
    ''' exists before any control is created.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the components throws.
        Try
            ' The container is released only on an explicit Dispose call, not during finalization,
            ' and only when it was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
