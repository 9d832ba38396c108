' Sets up the form's data access: a main OleDb connection, further connections from separate
' online paths, and a reusable command bound to most of them. Field initializers build every
' connection string from module-level values when the form is constructed, so those values must be
' set first. Dispose releases designer components, then always hands off to the base form.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Microsoft.Office.Interop
Imports System.Data
Imports System.Data.OleDb
Imports VB = Microsoft.VisualBasic
Partial Public Class FrmMaintenance
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The three parts are concatenated with no separator added, so each part must carry its own
    ''' delimiters.
    ''' </summary>
    Dim m_Connection As New System.Data.OleDb.OleDbConnection(p_strConnectionString & p_strDraraFenPath & p_strMainPassword)
    Dim m_Connection7A As New System.Data.OleDb.OleDbConnection(p_strOnlinePath7A)
    ''' <summary>
    ''' Indices 1 to 5 are read, so p_strOnlinePathDB needs an upper bound of at least 5.
    ''' </summary>
    Dim m_ConnectionDB1 As New System.Data.OleDb.OleDbConnection(p_strOnlinePathDB(1))
    Dim m_ConnectionDB2 As New System.Data.OleDb.OleDbConnection(p_strOnlinePathDB(2))
    Dim m_ConnectionDB3 As New System.Data.OleDb.OleDbConnection(p_strOnlinePathDB(3))
    Dim m_ConnectionDB4 As New System.Data.OleDb.OleDbConnection(p_strOnlinePathDB(4))
    Dim m_ConnectionDB5 As New System.Data.OleDb.OleDbConnection(p_strOnlinePathDB(5))

    Dim m_ConnectionW As New System.Data.OleDb.OleDbConnection(p_strOnlinePathW)

    ''' <summary>
    ''' Each command starts with empty text, so callers must set CommandText before executing.
    ''' </summary>
    Dim m_Command As New Data.OleDb.OleDbCommand("", m_Connection)
    Dim m_command7A As New Data.OleDb.OleDbCommand("", m_Connection7A)
    Dim m_commandDB1 As New Data.OleDb.OleDbCommand("", m_ConnectionDB1)
    Dim m_commandDB2 As New Data.OleDb.OleDbCommand("", m_ConnectionDB2)
    Dim m_commandDB3 As New Data.OleDb.OleDbCommand("", m_ConnectionDB3)
    Dim m_commandDB4 As New Data.OleDb.OleDbCommand("", m_ConnectionDB4)
    Dim m_commandDB5 As New Data.OleDb.OleDbCommand("", m_ConnectionDB5)

    Dim m_recSelect As DataTable = New DataTable
    Dim m_recSelect1 As DataTable = New DataTable
    Dim m_recSelect3 As DataTable = New DataTable
    Dim m_recSelectIndex As DataTable = New DataTable
    Dim m_recSelectU As DataTable = New DataTable
    ''' <summary>
    ''' VB bounds are inclusive: this holds 17 elements (0–16), and m_shoUseLO holds 6 (0–5).
    ''' </summary>
    Dim m_shoIsDebtor(16) As Short
    Dim m_shoUseLO(5) As Short

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally runs the base Dispose even if disposing components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
