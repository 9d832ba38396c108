' Sets up the form's database access: one OleDb connection to the main database, built from a
' connection string, path and password, plus connections to five numbered online databases and
' three others. Each connection except m_ConnectionZ is paired with one or more commands that
' start with empty SQL text. Visual Basic runs field initializers in declaration order, so every
' connection must be declared before the commands that bind to it.
Partial Public Class FrmCreditor
    Inherits System.Windows.Forms.Form

#Region " Variable Declaration & Initialization "

#Region "COMMANDS"
    Private m_Connection As New OleDb.OleDbConnection(p_strConnectionString + p_strDraraFenPath + p_strMainPassword)
    Private m_ConnectionDB1 As New OleDb.OleDbConnection(p_strOnlinePathDB(1))
    Private m_ConnectionDB2 As New OleDb.OleDbConnection(p_strOnlinePathDB(2))
    Private m_ConnectionDB3 As New OleDb.OleDbConnection(p_strOnlinePathDB(3))
    Private m_ConnectionDB4 As New OleDb.OleDbConnection(p_strOnlinePathDB(4))
    Private m_ConnectionDB5 As New OleDb.OleDbConnection(p_strOnlinePathDB(5))
    Private m_ConnectionM As New OleDb.OleDbConnection(p_strOnlinePathM)
    Private m_ConnectionW As New OleDb.OleDbConnection(p_strOnlinePathW)
    Private m_ConnectionZ As New OleDb.OleDbConnection(p_strOnlinePathZ)

    Private m_Command As New OleDb.OleDbCommand("", m_Connection)
    Private m_commandDB1 As New OleDb.OleDbCommand("", m_ConnectionDB1)
    Private m_commandDB2 As New OleDb.OleDbCommand("", m_ConnectionDB2)
    Private m_commandDB3 As New OleDb.OleDbCommand("", m_ConnectionDB3)
    Private m_commandDB4 As New OleDb.OleDbCommand("", m_ConnectionDB4)
    Private m_commandDB5 As New OleDb.OleDbCommand("", m_ConnectionDB5)
    Private m_commandM As New OleDb.OleDbCommand("", m_ConnectionM)
    Private m_commandW As New OleDb.OleDbCommand("", m_ConnectionW)
    ''' <summary>
    ''' These commands share connections DB1 to DB5 with m_commandDB1 to m_commandDB5, so one open
    ''' connection serves both commands.
    ''' </summary>
    Private m_commandUserDB1 As New OleDb.OleDbCommand("", m_ConnectionDB1)
    Private m_commandUserDB2 As New OleDb.OleDbCommand("", m_ConnectionDB2)
    Private m_commandUserDB3 As New OleDb.OleDbCommand("", m_ConnectionDB3)
    Private m_commandUserDB4 As New OleDb.OleDbCommand("", m_ConnectionDB4)
    Private m_commandUserDB5 As New OleDb.OleDbCommand("", m_ConnectionDB5)

#End Region
#Region "DATASETS & RECORDSETS"

    Private m_recSelect As New DataTable
    Private m_recSelect1 As New DataTable
    Private m_recSelectM As New DataTable
    Private m_recSelectZ As New DataTable

#End Region
#Region "ARRAYS"

    ''' <summary>
    ''' The upper bound of 5 gives six elements, indices 0 through 5, each starting at zero.
    ''' </summary>
    Private m_shoUseLO(5) As Short

#End Region

#End Region

    ''' <summary>
    ''' The field initializers above have already run here, but creating a connection does not open
    ''' it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Owned components are released only on explicit disposal, and Finally still runs the
            ' base disposal if this throws.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer

End Class
