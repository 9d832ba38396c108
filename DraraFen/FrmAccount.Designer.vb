Partial Class FrmAccount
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
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Private m_Connection As New OleDb.OleDbConnection(p_strConnectionString & p_strDraraFenPath & p_strMainPassword)
    Private m_Connection3 As New OleDb.OleDbConnection(p_strConnectionString & p_strPathPath)
    Private m_Connection7 As New OleDb.OleDbConnection(p_strOnlinePath7)
    Private m_Connection7A As New OleDb.OleDbConnection(p_strOnlinePath7A)
    Private m_ConnectionDB1 As New OleDb.OleDbConnection(p_strOnlinePathDB(1))
    Private m_ConnectionDB2 As New OleDb.OleDbConnection(p_strOnlinePathDB(2))
    Private m_ConnectionDB3 As New OleDb.OleDbConnection(p_strOnlinePathDB(3))
    Private m_ConnectionDB4 As New OleDb.OleDbConnection(p_strOnlinePathDB(4))
    Private m_ConnectionDB5 As New OleDb.OleDbConnection(p_strOnlinePathDB(5))
    Private m_ConnectionHDB1 As New OleDb.OleDbConnection(p_strOnlinePathH(1))
    Private m_ConnectionHDB2 As New OleDb.OleDbConnection(p_strOnlinePathH(2))
    Private m_ConnectionHDB3 As New OleDb.OleDbConnection(p_strOnlinePathH(3))
    Private m_ConnectionHDB4 As New OleDb.OleDbConnection(p_strOnlinePathH(4))
    Private m_ConnectionHDB5 As New OleDb.OleDbConnection(p_strOnlinePathH(5))
    Private m_ConnectionH As New OleDb.OleDbConnection(p_strConnectionString & p_strDraraFenPathH & p_strMainPassword)
    Private m_ConnectionM As New OleDb.OleDbConnection(p_strOnlinePathM)
    Private m_ConnectionW As New OleDb.OleDbConnection(p_strOnlinePathW)
    Private m_ConnectionZ As New OleDb.OleDbConnection(p_strOnlinePathZ)
    Private m_command As New OleDb.OleDbCommand("", m_Connection)
    Private m_command3 As New OleDb.OleDbCommand("", m_Connection3)
    Private m_commandDB1 As New OleDb.OleDbCommand("", m_ConnectionDB1)
    Private m_commandDB2 As New OleDb.OleDbCommand("", m_ConnectionDB2)
    Private m_commandDB3 As New OleDb.OleDbCommand("", m_ConnectionDB3)
    Private m_commandDB4 As New OleDb.OleDbCommand("", m_ConnectionDB4)
    Private m_commandDB5 As New OleDb.OleDbCommand("", m_ConnectionDB5)
    Private m_commandH As New OleDb.OleDbCommand("", m_ConnectionH)
    Private m_commandHDB1 As New OleDb.OleDbCommand("", m_ConnectionHDB1)
    Private m_commandHDB2 As New OleDb.OleDbCommand("", m_ConnectionHDB2)
    Private m_commandHDB3 As New OleDb.OleDbCommand("", m_ConnectionHDB3)
    Private m_commandHDB4 As New OleDb.OleDbCommand("", m_ConnectionHDB4)
    Private m_commandHDB5 As New OleDb.OleDbCommand("", m_ConnectionHDB5)
    Private m_commandM As New OleDb.OleDbCommand("", m_ConnectionM)
    Private m_commandW As New OleDb.OleDbCommand("", m_ConnectionW)
    Private m_recSelectC As New DataTable
    Private m_recSelectD As New DataTable
    Private m_recSelectDL As New DataTable
    Private m_recSelectE As New DataTable
    Private m_recSelectA As New DataTable
    Private m_recSelectGar As New DataTable
    Private m_recSelectHead As New DataTable
    Private m_recSelectOC As New DataTable
    Private m_recSelectR As New DataTable
    Private m_recSelectU As New DataTable
    Private m_recSelectNS As New DataTable
    Private m_recSelectW As New DataTable
    Private m_recSelectW9 As New DataTable
    Private m_recSelectZ As New DataTable
    Private m_recSelectLock As New DataTable
    Private m_recSelect As New DataTable
    Private m_recSelect1 As New DataTable
    Private m_recSelect2 As New DataTable
    Private m_recSelectP As New DataTable
    Private m_recSelectPrint As New DataTable
    Private m_recSelectJudge As New DataTable
    Private m_recSelectM As New DataTable
    Private m_recSelectContact As New DataTable
    Private m_recSelectH As New DataTable
    Private m_recSelectGarn As New DataTable
    Private m_strStatus(8) As String
    Private m_shoFirstTime As Short = 0
    Private m_shoGotError As Short = 0
    Private m_shoOnShow As Short = 1
    Private m_decPayment(5) As Decimal
    Private m_decRebate(5) As Decimal
    Private m_decAppRecovery(5) As Decimal
    Private m_decAppOJC(5) As Decimal
    Private m_decAppCourt(5) As Decimal
    Private m_decPrincipalOwed(6) As Decimal
    Private m_decCourtOwed(6) As Decimal
    Private m_lngDays(4) As Long
    Private m_decInterestSince(5) As Decimal
    Private m_decAppInterest(6) As Decimal
    Private m_decInterestOwed(6) As Decimal
    Private m_decAppPrincipal(4) As Decimal
    Private m_decBalance(4) As Decimal
    Private m_shoLastPop As Short = 0
    Private m_strCollectionLetter(12) As String
    Private m_strJudgmentLetter(12) As String
    Private m_strSolicitationLetter(12) As String
    Private m_shoActiveLetter_j(12) As Short
    Private m_shoActiveLetter_c(12) As Short
    Private m_shoActiveLetter_s(12) As Short
    Private m_shoAccountType As Short = 0
    Private m_shoLetterDays_j(12) As Short
    Private m_shoLetterDays_c(12) As Short
    Private m_lngDaysPrior(12) As Short
    Private m_shoSkipUpdate As Short = 0
    Private m_strReviewStart(10) As String
    Private m_strCMailMerge(25) As String
    Private m_strJMailMerge(25) As String
    Private m_shoUseLO(5) As Short
    Private m_strCPCreditorID(100) As String
    Private m_strCPRecordID(100) As String
    Private m_strCPCreditorName(100) As String
    Private m_decCPPayments(100) As Decimal
    Private m_decPercentPrincipal(100) As Decimal
    Private m_decPercentCreditorFees(100) As Decimal
    Private m_decPercentCourtCosts(100) As Decimal
    Private m_decCPOweTotal(100) As Decimal
    Private m_decCPOweTotalNew(100) As Decimal
    Private m_shoMin As Short = -10
    Private m_shoMax As Short = 180

End Class
