' Holds the form's data-access state: an OleDb connection to the main database built from the
' global connection string, path and password, one connection per numbered online database plus
' three more, each but the last paired with a reusable command whose text starts empty, and
' DataTables for query results. Nothing here opens a connection. Dispose frees designer components
' before the base form.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports DraraFen.CustomFunctions
Imports System.Collections.Generic
Imports System.Data.OleDb
Partial Public Class FrmCourtSheriff
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim m_Connection As New OleDbConnection(p_strConnectionString & p_strDraraFenPath & p_strMainPassword)
    ''' <summary>
    ''' Field initializers run when the form is constructed, so the global path array must already
    ''' hold entries 1 to 5 by then.
    ''' </summary>
    Dim m_ConnectionDB1 As New OleDbConnection(p_strOnlinePathDB(1))
    Dim m_ConnectionDB2 As New OleDbConnection(p_strOnlinePathDB(2))
    Dim m_ConnectionDB3 As New OleDbConnection(p_strOnlinePathDB(3))
    Dim m_ConnectionDB4 As New OleDbConnection(p_strOnlinePathDB(4))
    Dim m_ConnectionDB5 As New OleDbConnection(p_strOnlinePathDB(5))
    Dim m_ConnectionM As New OleDbConnection(p_strOnlinePathM)
    Dim m_ConnectionW As New OleDbConnection(p_strOnlinePathW)
    Dim m_ConnectionZ As New OleDbConnection(p_strOnlinePathZ)
    Dim m_command As OleDbCommand = New OleDbCommand("", m_Connection)
    Dim m_commandM As OleDbCommand = New OleDbCommand("", m_ConnectionM)
    Dim m_commandW As OleDbCommand = New OleDbCommand("", m_ConnectionW)
    Dim m_commandDB1 As OleDbCommand = New OleDbCommand("", m_ConnectionDB1)
    Dim m_commandDB2 As OleDbCommand = New OleDbCommand("", m_ConnectionDB2)
    Dim m_commandDB3 As OleDbCommand = New OleDbCommand("", m_ConnectionDB3)
    Dim m_commandDB4 As OleDbCommand = New OleDbCommand("", m_ConnectionDB4)
    Dim m_commandDB5 As OleDbCommand = New OleDbCommand("", m_ConnectionDB5)
    Dim m_recSelect As New DataTable
    Dim m_recSelect1 As New DataTable
    Dim m_recSelectR As New DataTable
    Dim m_recSelectW As New DataTable
    Dim m_recSelectZ As New DataTable
    Dim m_shoIsNew As Short = 0
    ''' <summary>
    ''' The upper bound gives six elements, indices 0 to 5.
    ''' </summary>
    Dim m_shoUseLO(5) As Short

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base disposal run even if disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
