' Holds the data and database plumbing for a payments form. It declares one connection to a main
' database, five numbered online connections and one more online connection, each with its own
' command objects. It also declares three data tables and a set of equally sized per-row arrays
' (dates, payments, fees, balances and identifiers), so one index can address the same row in
' every array. The constructor builds the designer controls, and Dispose releases them.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class FrmPayments
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Instance field initializers run in declaration order, so this size must be declared before
    ''' the arrays and m_shoMaxFields that read it.
    ''' </summary>
    Dim m_shoTotalFields As Short = 160

    ''' <summary>
    ''' The connection string is three values joined end to end, and creating the connection does
    ''' not open it.
    ''' </summary>
    Dim m_Connection As New OleDb.OleDbConnection(
                       p_strConnectionString & p_strDraraFenPath & p_strMainPassword)

    Dim m_ConnectionDB1 As New OleDb.OleDbConnection(p_strOnlinePathDB(1))
    Dim m_ConnectionDB2 As New OleDb.OleDbConnection(p_strOnlinePathDB(2))
    Dim m_ConnectionDB3 As New OleDb.OleDbConnection(p_strOnlinePathDB(3))
    Dim m_ConnectionDB4 As New OleDb.OleDbConnection(p_strOnlinePathDB(4))
    Dim m_ConnectionDB5 As New OleDb.OleDbConnection(p_strOnlinePathDB(5))

    Dim m_ConnectionW As New OleDb.OleDbConnection(p_strOnlinePathW)

    ''' <summary>
    ''' Each command starts with empty text and needs its CommandText set before it is executed.
    ''' </summary>
    Dim m_command As New OleDb.OleDbCommand("", m_Connection)

    Dim m_commandDB1 As New OleDb.OleDbCommand("", m_ConnectionDB1)
    Dim m_commandDB2 As New OleDb.OleDbCommand("", m_ConnectionDB2)
    Dim m_commandDB3 As New OleDb.OleDbCommand("", m_ConnectionDB3)
    Dim m_commandDB4 As New OleDb.OleDbCommand("", m_ConnectionDB4)
    Dim m_commandDB5 As New OleDb.OleDbCommand("", m_ConnectionDB5)

    Dim m_commandW As New OleDb.OleDbCommand("", m_ConnectionW)
    ''' <summary>
    ''' This command shares m_ConnectionDB1 with m_commandDB1, so opening that one connection serves
    ''' both; the same holds for DB2 to DB5.
    ''' </summary>
    Dim m_commandUserDB1 As New OleDb.OleDbCommand("", m_ConnectionDB1)
    Dim m_commandUserDB2 As New OleDb.OleDbCommand("", m_ConnectionDB2)
    Dim m_commandUserDB3 As New OleDb.OleDbCommand("", m_ConnectionDB3)
    Dim m_commandUserDB4 As New OleDb.OleDbCommand("", m_ConnectionDB4)
    Dim m_commandUserDB5 As New OleDb.OleDbCommand("", m_ConnectionDB5)

    Dim m_recSelect As New DataTable
    Dim m_recSelect1 As New DataTable
    Dim m_recSelect2 As New DataTable

    Dim m_shoWhereToGo As Short = 0

    Dim m_shoMaxFields As Short = m_shoTotalFields
    Dim m_TotalFields As Short = 0

    Dim m_shoGotError As Short = 0
    Dim m_shoSave As Short = 0

    ''' <summary>
    ''' A VB bound of 161 gives 162 elements, indices 0 to 161.
    ''' </summary>
    Dim m_dteDate(m_shoTotalFields + 1) As Date
    Dim m_decPayment(m_shoTotalFields + 1) As Decimal
    Dim m_decRebate(m_shoTotalFields + 1) As Decimal
    Dim m_decRecoveryFees(m_shoTotalFields + 1) As Decimal
    Dim m_decOJCFees(m_shoTotalFields + 1) As Decimal
    Dim m_decCourtCosts(m_shoTotalFields + 1) As Decimal
    Dim m_strAPR(m_shoTotalFields + 1) As String
    Dim m_blnChangeRate(m_shoTotalFields + 1) As Boolean
    Dim m_strIDName(m_shoTotalFields + 1) As String
    Dim m_strIDNumber(m_shoTotalFields + 1) As String
    Dim m_strAccountType(m_shoTotalFields + 1) As String
    Dim m_strRecordID(m_shoTotalFields + 1) As String

    Dim m_decPrincipalOwed(m_shoTotalFields + 1) As Decimal
    Dim m_decInterestOwed(m_shoTotalFields + 1) As Decimal
    Dim m_decCourtOwed(m_shoTotalFields + 1) As Decimal

    Dim m_lngDays(m_shoTotalFields + 1) As Long

    Dim m_decInterestSince(m_shoTotalFields + 1) As Decimal
    Dim m_decAppPrincipal(m_shoTotalFields + 1) As Decimal
    Dim m_decAppInterest(m_shoTotalFields + 1) As Decimal
    Dim m_decBalance(m_shoTotalFields + 1) As Decimal
    Dim m_shoDelete(m_shoTotalFields + 1) As Short
    Dim m_shoLoad As Short = 1
    ''' <summary>
    ''' This array has six elements, indices 0 to 5.
    ''' </summary>
    Dim m_shoUseLO(5) As Short

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
