' Holds the form's working state. One OleDb connection opens the main database, and seven more
' open the paths in p_strOnlinePathDB(1) to (5), p_strOnlinePathM and p_strOnlinePathW. Each
' connection is paired with a command created with empty text, so a caller sets CommandText and
' opens the connection before executing. Empty DataTables and fixed-size arrays are filled later,
' and Dispose releases designer components before the base form.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Microsoft.Office.Interop
Imports IWshRuntimeLibrary
Imports DraraFen.RecoveryModule

Partial Public Class FrmOwedCreditors
    Inherits Form

    ''' <summary>
    ''' The three values are joined with no separator, so each part must supply its own delimiters.
    ''' </summary>
    Private m_Connection As New OleDbConnection(p_strConnectionString & p_strDraraFenPath & p_strMainPassword)
    ''' <summary>
    ''' Only indexes 1 to 5 of p_strOnlinePathDB are read, so index 0 is never used for a connection
    ''' here.
    ''' </summary>
    Private m_ConnectionDB1 As New OleDbConnection(p_strOnlinePathDB(1))
    Private m_ConnectionDB2 As New OleDbConnection(p_strOnlinePathDB(2))
    Private m_ConnectionDB3 As New OleDbConnection(p_strOnlinePathDB(3))
    Private m_ConnectionDB4 As New OleDbConnection(p_strOnlinePathDB(4))
    Private m_ConnectionDB5 As New OleDbConnection(p_strOnlinePathDB(5))
    Private m_ConnectionM As New OleDbConnection(p_strOnlinePathM)
    Private m_ConnectionW As New OleDbConnection(p_strOnlinePathW)
    ''' <summary>
    ''' Executing this command fails unless CommandText has been assigned and m_Connection is open.
    ''' </summary>
    Private m_command As OleDbCommand = New OleDbCommand("", m_Connection)
    Private m_commandDB1 As OleDbCommand = New OleDbCommand("", m_ConnectionDB1)
    Private m_commandDB2 As OleDbCommand = New OleDbCommand("", m_ConnectionDB2)
    Private m_commandDB3 As OleDbCommand = New OleDbCommand("", m_ConnectionDB3)
    Private m_commandDB4 As OleDbCommand = New OleDbCommand("", m_ConnectionDB4)
    Private m_commandDB5 As OleDbCommand = New OleDbCommand("", m_ConnectionDB5)
    Private m_commandM As OleDbCommand = New OleDbCommand("", m_ConnectionM)
    Private m_commandW As OleDbCommand = New OleDbCommand("", m_ConnectionW)


    Private m_recSelect As New DataTable
    Private m_recSelect1 As New DataTable
    Private m_recSelect2 As New DataTable
    Private m_recSelectA As New DataTable
    Private m_recSelectC As New DataTable
    Private m_recSelectD As New DataTable
    Private m_recSelectDI As New DataTable
    Private m_recSelectG As New DataTable
    Private m_recSelectGar As New DataTable
    Private m_recSelectHead As New DataTable
    Private m_recSelectJudge As New DataTable
    Private m_recSelectOC As New DataTable
    Private m_recSelect_Other As New DataTable
    Private m_recSelectP As New DataTable
    Private m_recSelectPay As New DataTable
    Private m_recSelectPrint As New DataTable
    Private m_recSelectPrintO As New DataTable
    Private m_recSelectR As New DataTable
    Private m_recSelectW As New DataTable

    ''' <summary>
    ''' Starts at 0 for every new form instance.
    ''' </summary>
    Private m_shoWhereToGo As Short = 0
    ''' <summary>
    ''' An upper bound of 48 gives 49 slots, 0 to 48. The four arrays share this bound, so an index
    ''' valid in one is valid in all.
    ''' </summary>
    Private m_strPathFile(48) As String
    Private m_shoPerforatedFile(48) As Short
    Private m_shoOtherPaperFile(48) As Short
    Private m_strCopies(48) As Short
    ''' <summary>
    ''' An upper bound of 5 gives six slots, 0 to 5.
    ''' </summary>
    Private m_shoUseLO(5) As Short

    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block runs MyBase.Dispose even if disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
