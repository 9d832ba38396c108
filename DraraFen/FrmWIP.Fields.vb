' Holds the form's database plumbing. Several OLE DB connections are built from shared path
' strings when the form is created, each paired with command objects created with empty text.
' DataTables are set aside for query results, and Short arrays hold per-index values.
Imports System.Data.OleDb

Partial Public Class FrmWIP
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer

    '03/13/09 - Begin: Allow access to the database without asking for a password.
    Private m_Connection As New OleDbConnection(p_strConnectionString & p_strDraraFenPath & p_strMainPassword)
    ''' <summary>
    ''' These connections are only constructed here, not opened. Each connection string is read
    ''' once, at form creation, so later changes to the shared path values don't reach an existing
    ''' form.
    ''' </summary>
    Private m_Connection7A As New OleDbConnection(p_strOnlinePath7A)
    Private m_ConnectionDB1 As New OleDbConnection(p_strOnlinePathDB(1))
    Private m_ConnectionDB2 As New OleDbConnection(p_strOnlinePathDB(2))
    Private m_ConnectionDB3 As New OleDbConnection(p_strOnlinePathDB(3))
    Private m_ConnectionDB4 As New OleDbConnection(p_strOnlinePathDB(4))
    Private m_ConnectionDB5 As New OleDbConnection(p_strOnlinePathDB(5))
    Private m_ConnectionW As New OleDbConnection(p_strOnlinePathW)

    ''' <summary>
    ''' Commands start with empty CommandText and must be given text before they are executed.
    ''' </summary>
    Private m_command As New OleDbCommand("", m_Connection)
    Private m_command7A As New OleDbCommand("", m_Connection7A)
    Private m_commandDB1 As New OleDbCommand("", m_ConnectionDB1)
    Private m_commandDB2 As New OleDbCommand("", m_ConnectionDB2)
    Private m_commandDB3 As New OleDbCommand("", m_ConnectionDB3)
    Private m_commandDB4 As New OleDbCommand("", m_ConnectionDB4)
    Private m_commandDB5 As New OleDbCommand("", m_ConnectionDB5)

    ''' <summary>
    ''' These are second commands on the same DB connections, so two statements can be held per
    ''' database without overwriting each other's text.
    ''' </summary>
    Private m_commandUserDB1 As New OleDbCommand("", m_ConnectionDB1)
    Private m_commandUserDB2 As New OleDbCommand("", m_ConnectionDB2)
    Private m_commandUserDB3 As New OleDbCommand("", m_ConnectionDB3)
    Private m_commandUserDB4 As New OleDbCommand("", m_ConnectionDB4)
    Private m_commandUserDB5 As New OleDbCommand("", m_ConnectionDB5)

    Private m_recSelect As New DataTable()
    Private m_recSelect1 As New DataTable()
    Private m_recSelect2 As New DataTable()
    Private m_recSelect3 As New DataTable()
    Private m_recSelectU As New DataTable()
    '03/13/09 - End.

    Private m_shoDays(15) As Short
    ''' <summary>
    ''' In VB, (15) is the upper bound, so each of these arrays has 16 elements, indexes 0 to 15;
    ''' m_shoUseLO has 6.
    ''' </summary>
    Private m_shoSearchJudgment(15) As Short
    Private m_shoSearchCollection(15) As Short
    Private m_shoAddressKnown(15) As Short
    Private m_shoPaymentsMade(15) As Short
    Private m_shoActiveExecution(15) As Short
    Private m_shoOnWelfare(15) As Short
    Private m_shoIsDeadEnd(15) As Short
    Private m_shoUseLO(5) As Short

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes base Form cleanup run even if disposing the designer components
        ' throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
