' Windows form whose fields, built at construction, are OleDb connections to a main database and
' six online paths, commands bound to the first six, two data tables, and fixed-size date and
' Short arrays; no connection is opened here.
Partial Public Class FrmScore
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The three strings are joined with no separator, so each piece must supply its own
    ''' delimiters.
    ''' </summary>
    Dim m_Connection As New OleDb.OleDbConnection(p_strConnectionString & p_strDraraFenPath & p_strMainPassword)
    Dim m_ConnectionDB1 As New OleDb.OleDbConnection(p_strOnlinePathDB(1))
    Dim m_ConnectionDB2 As New OleDb.OleDbConnection(p_strOnlinePathDB(2))
    Dim m_ConnectionDB3 As New OleDb.OleDbConnection(p_strOnlinePathDB(3))
    Dim m_ConnectionDB4 As New OleDb.OleDbConnection(p_strOnlinePathDB(4))
    Dim m_ConnectionDB5 As New OleDb.OleDbConnection(p_strOnlinePathDB(5))
    Dim m_ConnectionW As New OleDb.OleDbConnection(p_strOnlinePathW)
    ''' <summary>
    ''' Command text starts empty, so CommandText must be set and the connection opened before any
    ''' execute.
    ''' </summary>
    Dim m_command As New OleDb.OleDbCommand("", m_Connection)
    Dim m_commandDB1 As New OleDb.OleDbCommand("", m_ConnectionDB1)
    Dim m_commandDB2 As New OleDb.OleDbCommand("", m_ConnectionDB2)
    Dim m_commandDB3 As New OleDb.OleDbCommand("", m_ConnectionDB3)
    Dim m_commandDB4 As New OleDb.OleDbCommand("", m_ConnectionDB4)
    Dim m_commandDB5 As New OleDb.OleDbCommand("", m_ConnectionDB5)

    Dim m_recSelect As New DataTable
    Dim m_recSelect1 As New DataTable

    ''' <summary>
    ''' VB upper bounds are inclusive, so this holds 16 dates, indices 0 to 15.
    ''' </summary>
    Dim m_dteDate(15) As Date

    ''' <summary>
    ''' 16 by 8 grid, indices 0 to 15 and 0 to 7.
    ''' </summary>
    Dim m_shoPoints(15, 7) As Short
    Dim m_shoDollars(15, 7) As Short
    Dim m_shoPointsC(25) As Short
    Dim m_shoPointsD(25) As Short
    Dim m_shoUseLO(5) As Short

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then components.Dispose()
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
