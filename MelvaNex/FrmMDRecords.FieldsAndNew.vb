' Sets up the form's database state and its construction and disposal. Field initializers build
' several OleDb connections from shared connection strings, two commands bound to connections, and
' empty DataTables for query results; the constructor then builds the designer controls.
Imports System.Data.SqlClient
Imports System.Net.NetworkInformation
Partial Public Class FrmMDRecords
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Private m_ConnectionMD As OleDb.OleDbConnection = New OleDb.OleDbConnection(p_strOnlinePathMD)
    Private m_ConnectionW As OleDb.OleDbConnection = New OleDb.OleDbConnection(p_strOnlinePathW)
    ''' <summary>
    ''' The three strings are joined with no separator, so each part must carry its own delimiters.
    ''' </summary>
    Private m_Connection As OleDb.OleDbConnection = New OleDb.OleDbConnection(p_strConnectionString + p_strDraraFenPath + p_strMainPassword)
    Private m_ConnectionDB1 As OleDb.OleDbConnection = New OleDb.OleDbConnection(p_strOnlinePathDB1)
    Private m_ConnectionDB2 As OleDb.OleDbConnection = New OleDb.OleDbConnection(p_strOnlinePathDB2)
    Private m_ConnectionDB3 As OleDb.OleDbConnection = New OleDb.OleDbConnection(p_strOnlinePathDB3)
    Private m_ConnectionDB4 As OleDb.OleDbConnection = New OleDb.OleDbConnection(p_strOnlinePathDB4)
    Private m_ConnectionDB5 As OleDb.OleDbConnection = New OleDb.OleDbConnection(p_strOnlinePathDB5)
    ''' <summary>
    ''' Commands start with empty text, so CommandText must be set before any execute call.
    ''' </summary>
    Private m_commandMD As OleDb.OleDbCommand = New OleDb.OleDbCommand("", m_ConnectionMD)
    Private m_commandW As OleDb.OleDbCommand = New OleDb.OleDbCommand("", m_ConnectionW)
    Private m_recSelect As New DataTable
    Private m_recSelect2 As New DataTable
    Private m_recSelectBad As New DataTable
    Private m_recSelectJ As New DataTable
    Private m_recSelectJ1 As New DataTable
    Private m_recSelectJ2 As New DataTable
    Private m_recSelectSkip As New DataTable
    Private m_recSelectStats As New DataTable
    Private m_recSelectW As New DataTable

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes base disposal run even if disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
