' Constructs and disposes the statistics form and declares its instance state (OleDb connections,
' a command tied to one of them, two tables and a mode flag), all created by field initializers
' before InitializeComponent runs.
Imports System.Data.OleDb
Imports System.Runtime.InteropServices


Partial Public Class FrmStats
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Finally ensures the base form's Dispose still runs even if disposing the components
            ' throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer

    Dim m_Connection As New OleDbConnection(p_strConnectionString & p_strDraraFenPath & p_strMainPassword)
    Dim m_ConnectionDB1 As New OleDbConnection(p_strOnlinePathDB1)
    Dim m_ConnectionDB2 As New OleDbConnection(p_strOnlinePathDB2)
    Dim m_ConnectionDB3 As New OleDbConnection(p_strOnlinePathDB3)
    Dim m_ConnectionDB4 As New OleDbConnection(p_strOnlinePathDB4)
    Dim m_ConnectionDB5 As New OleDbConnection(p_strOnlinePathDB5)
    Dim m_ConnectionW As New OleDbConnection(p_strOnlinePathW)

    ''' <summary>
    ''' The command starts with empty text, so CommandText must be set before it is executed.
    ''' </summary>
    Dim m_commandW As OleDbCommand = New OleDbCommand("", m_ConnectionW)

    Dim m_recSelect As New DataTable
    Dim m_recSelect1 As New DataTable

    Dim m_shoWhereToGo As Short = 0 ' "0": Crear estadísticas nuevas, "1": Actualizar las estadísticas

    ''' <summary>
    ''' An upper bound of 5 gives six elements, indices 0 through 5.
    ''' </summary>
    Dim m_shoUseLO(5) As Short

End Class
