' Sets up the form's database access: an OleDb connection for each data source, a command bound to
' each of the main, 7A, DB1 to DB5 and W connections, and shared DataTables for query results. The
' main connection string is the plain concatenation of three values, so each piece must carry its
' own separators. Field initializers run when the form is constructed, so every connection string
' is fixed from the p_ values as they stand at that moment.
Imports System.Data.OleDb

Partial Public Class FrmCollection
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    Dim m_Connection As OleDbConnection = New OleDbConnection(p_strConnectionString & p_strDraraFenPath & p_strMainPassword)
    Dim m_Connection7A As OleDbConnection = New OleDbConnection(p_strOnlinePath7A)
    Dim m_ConnectionDB1 As OleDbConnection = New OleDbConnection(p_strOnlinePathDB(1))
    Dim m_ConnectionDB2 As OleDbConnection = New OleDbConnection(p_strOnlinePathDB(2))
    Dim m_ConnectionDB3 As OleDbConnection = New OleDbConnection(p_strOnlinePathDB(3))
    Dim m_ConnectionDB4 As OleDbConnection = New OleDbConnection(p_strOnlinePathDB(4))
    Dim m_ConnectionDB5 As OleDbConnection = New OleDbConnection(p_strOnlinePathDB(5))
    Dim m_ConnectionW As OleDbConnection = New OleDbConnection(p_strOnlinePathW)

    ''' <summary>
    ''' Built the same way as the main connection string, but from the H path.
    ''' </summary>
    Dim m_ConnectionH As OleDbConnection = New OleDbConnection(p_strConnectionString & p_strDraraFenPathH & p_strMainPassword)
    Dim m_ConnectionHDB1 As OleDbConnection = New OleDbConnection(p_strOnlinePathH(1))
    Dim m_ConnectionHDB2 As OleDbConnection = New OleDbConnection(p_strOnlinePathH(2))
    Dim m_ConnectionHDB3 As OleDbConnection = New OleDbConnection(p_strOnlinePathH(3))
    Dim m_ConnectionHDB4 As OleDbConnection = New OleDbConnection(p_strOnlinePathH(4))
    Dim m_ConnectionHDB5 As OleDbConnection = New OleDbConnection(p_strOnlinePathH(5))

    ''' <summary>
    ''' Each command starts with empty text, so CommandText must be set before it runs, and it
    ''' always runs on the connection it is bound to here.
    ''' </summary>
    Dim m_command As OleDbCommand = New OleDbCommand("", m_Connection)
    Dim m_command7A As OleDbCommand = New OleDbCommand("", m_Connection7A)
    Dim m_commandDB1 As OleDbCommand = New OleDbCommand("", m_ConnectionDB1)
    Dim m_commandDB2 As OleDbCommand = New OleDbCommand("", m_ConnectionDB2)
    Dim m_commandDB3 As OleDbCommand = New OleDbCommand("", m_ConnectionDB3)
    Dim m_commandDB4 As OleDbCommand = New OleDbCommand("", m_ConnectionDB4)
    Dim m_commandDB5 As OleDbCommand = New OleDbCommand("", m_ConnectionDB5)
    Dim m_commandW As OleDbCommand = New OleDbCommand("", m_ConnectionW)
    Dim m_recSelect As DataTable = New DataTable
    Dim m_recSelect1 As DataTable = New DataTable
    Dim m_recSelectA As DataTable = New DataTable
    Dim m_recSelect2 As DataTable = New DataTable
    Dim m_recSelectAccounts As DataTable = New DataTable
    Dim m_recSelectU As DataTable = New DataTable
    Dim m_recSelect_Other As DataTable = New DataTable


    Dim m_shoBarMax As Short = 1200
    Dim m_shoBarMax2 As Short = 600

    ''' <summary>
    ''' An upper bound of 5 gives six elements, indices 0 to 5, all starting at zero.
    ''' </summary>
    Dim m_shoUseLO(5) As Short

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
