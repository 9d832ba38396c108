' Form-level state for FrmMenu: disposal plus the OleDb connections, commands, data tables and
' counters that the form's other parts work with. Each connection is built from a global
' connection string, and each command is created with empty text and tied to its own connection.
' Field initializers run before the constructor body, so all of these objects exist before
' InitializeComponent runs.
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class FrmMenu
  Inherits System.Windows.Forms.Form

  'Form overrides dispose to clean up the component list.
  <System.Diagnostics.DebuggerNonUserCode()> _
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    ' The Finally block makes sure the base form is disposed even if disposing the component
    ' container throws.
    Try
      ' Managed components are released only on an explicit Dispose call, not from the finalizer
      ' path, and only if the designer created a container.
      If disposing AndAlso components IsNot Nothing Then
        components.Dispose()
      End If
    Finally
      MyBase.Dispose(disposing)
    End Try
  End Sub

  'Required by the Windows Form Designer

  Private m_Connection As New OleDb.OleDbConnection(p_strConnectionString & p_strDraraFenPath & p_strMainPassword)
  ''' <summary>
  ''' This is built the same way as m_Connection, joining three global strings, but uses
  ''' p_strDraraFenPathH instead of p_strDraraFenPath.
  ''' </summary>
  Private m_ConnectionH As New OleDb.OleDbConnection(p_strConnectionString & p_strDraraFenPathH & p_strMainPassword)
  ''' <summary>
  ''' Unlike the first two connections, this and the ones below take a single global string as their
  ''' whole connection string.
  ''' </summary>
  Private m_Connection4 As New OleDb.OleDbConnection(p_strOnlinePath4)
  ''' <summary>
  ''' Only indexes 1 to 5 of p_strOnlinePathDB and p_strOnlinePathH are used, one connection each.
  ''' </summary>
  Private m_ConnectionDB1 As New OleDb.OleDbConnection(p_strOnlinePathDB(1))
  Private m_ConnectionDB2 As New OleDb.OleDbConnection(p_strOnlinePathDB(2))
  Private m_ConnectionDB3 As New OleDb.OleDbConnection(p_strOnlinePathDB(3))
  Private m_ConnectionDB4 As New OleDb.OleDbConnection(p_strOnlinePathDB(4))
  Private m_ConnectionDB5 As New OleDb.OleDbConnection(p_strOnlinePathDB(5))
  Private m_ConnectionW As New OleDb.OleDbConnection(p_strOnlinePathW)
  Private m_ConnectionHDB1 As New OleDb.OleDbConnection(p_strOnlinePathH(1))
  Private m_ConnectionHDB2 As New OleDb.OleDbConnection(p_strOnlinePathH(2))
  Private m_ConnectionHDB3 As New OleDb.OleDbConnection(p_strOnlinePathH(3))
  Private m_ConnectionHDB4 As New OleDb.OleDbConnection(p_strOnlinePathH(4))
  Private m_ConnectionHDB5 As New OleDb.OleDbConnection(p_strOnlinePathH(5))


  ''' <summary>
  ''' Command text starts empty, so it must be set before execution, and OleDb requires the bound
  ''' connection to be open at that point.
  ''' </summary>
  Private m_command As New OleDb.OleDbCommand("", m_Connection)
  Private m_commandH As New OleDb.OleDbCommand("", m_ConnectionH)
  Private m_command4 As New OleDb.OleDbCommand("", m_Connection4)
  Private m_commandDB1 As New OleDb.OleDbCommand("", m_ConnectionDB1)
  Private m_commandDB2 As New OleDb.OleDbCommand("", m_ConnectionDB2)
  Private m_commandDB3 As New OleDb.OleDbCommand("", m_ConnectionDB3)
  Private m_commandDB4 As New OleDb.OleDbCommand("", m_ConnectionDB4)
  Private m_commandDB5 As New OleDb.OleDbCommand("", m_ConnectionDB5)
  Private m_commandW As New OleDb.OleDbCommand("", m_ConnectionW)
  Private m_commandHDB1 As New OleDb.OleDbCommand("", m_ConnectionHDB1)
  Private m_commandHDB2 As New OleDb.OleDbCommand("", m_ConnectionHDB2)
  Private m_commandHDB3 As New OleDb.OleDbCommand("", m_ConnectionHDB3)
  Private m_commandHDB4 As New OleDb.OleDbCommand("", m_ConnectionHDB4)
  Private m_commandHDB5 As New OleDb.OleDbCommand("", m_ConnectionHDB5)

  ''' <summary>
  ''' These tables start with no columns or rows.
  ''' </summary>
  Private m_recSelect As New DataTable
  Private m_recSelect1 As New DataTable
  Private m_recSelect2 As New DataTable
  Private m_recSelect3 As New DataTable
  Private m_recSelectA As New DataTable
  Private m_recSelectW As New DataTable
  Private m_recSelect_Other As New DataTable
  Private m_recSelectU As New DataTable
  Private m_recSelectU1 As New DataTable
  Private m_recSelectUsers As New DataTable
  Private m_recSelectMain As New DataTable

  Private m_shoAddNew As Short = 0
  Private m_shoWhereToGo As Short = 0
  Private m_shoNeedCreditor As Short = 1
  Private m_shoNeedDebtor As Short = 1
  Private m_shoNeedActive As Short = 1

  ''' <summary>
  ''' VB array bounds are inclusive, so (5) gives six elements, indexes 0 to 5.
  ''' </summary>
  Private m_lngAccountCount(5) As Long
  Private m_shoUseLO(5) As Short

  Private m_shoMin As Short = -10
  Private m_shoMax As Short = 180

  Public Sub New()
    InitializeComponent()
  End Sub

End Class
