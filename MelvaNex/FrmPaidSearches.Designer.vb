Partial Class FrmPaidSearches
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private m_Connection As New System.Data.OleDb.OleDbConnection(p_strConnectionString & p_strDraraFenPath & p_strMainPassword)
    Private m_Connection5 As New System.Data.OleDb.OleDbConnection(p_strOnlinePath5)
    Private m_ConnectionDB1 As New System.Data.OleDb.OleDbConnection(p_strOnlinePathDB1)
    Private m_ConnectionDB2 As New System.Data.OleDb.OleDbConnection(p_strOnlinePathDB2)
    Private m_ConnectionDB3 As New System.Data.OleDb.OleDbConnection(p_strOnlinePathDB3)
    Private m_ConnectionDB4 As New System.Data.OleDb.OleDbConnection(p_strOnlinePathDB4)
    Private m_ConnectionDB5 As New System.Data.OleDb.OleDbConnection(p_strOnlinePathDB5)
    Private m_ConnectionW As New System.Data.OleDb.OleDbConnection(p_strOnlinePathW)
    Private m_ConnectionX As New System.Data.OleDb.OleDbConnection(p_strOnlinePathX)
    Private m_command As New System.Data.OleDb.OleDbCommand("", m_Connection)
    Private m_commandDB1 As New System.Data.OleDb.OleDbCommand("", m_ConnectionDB1)
    Private m_commandDB2 As New System.Data.OleDb.OleDbCommand("", m_ConnectionDB2)
    Private m_commandDB3 As New System.Data.OleDb.OleDbCommand("", m_ConnectionDB3)
    Private m_commandDB4 As New System.Data.OleDb.OleDbCommand("", m_ConnectionDB4)
    Private m_commandDB5 As New System.Data.OleDb.OleDbCommand("", m_ConnectionDB5)
    Private m_commandW As New System.Data.OleDb.OleDbCommand("", m_ConnectionW)
    Private m_commandX As New System.Data.OleDb.OleDbCommand("", m_ConnectionX)

    Private m_recSelect As New System.Data.DataTable
    Private m_recSelect1 As New System.Data.DataTable
    Private m_recSelect2 As New System.Data.DataTable
    Private m_recSelect3 As New System.Data.DataTable
    Private m_recSelect4 As New System.Data.DataTable

    Dim m_shoUseLO(5) As Short
    Dim m_strDBFieldName(20) As String
    Dim m_strAvailableName(20) As String
    Dim m_strMyFieldName(20) As String
    Dim m_strMyOrder(20) As String
    Dim m_shoCounter(3) As Short

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
