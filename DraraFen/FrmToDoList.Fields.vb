' Holds the form's data access state: one OleDb connection to the main database, built by joining
' a connection string, a path and a password, plus connections for five indexed online database
' paths and two further online paths. Each connection gets one command created with empty text, so
' calling code must set CommandText before running it. DataTables receive select results, and
' fixed-size arrays hold paths, counts and flags. The constructor and Dispose complete the form's
' lifecycle.
Option Explicit On

Imports System.IO
Imports System.Data
Imports System.Data.OleDb

Partial Public Class FrmToDoList
    Inherits System.Windows.Forms.Form

    '=========================================================================
    '= Connection Objects (for OleDb command)
    '=========================================================================
    Private m_Connection As New OleDbConnection(p_strConnectionString & p_strDraraFenPath & p_strMainPassword)
    ''' <summary>
    ''' Reads slots 1 to 5 of the online path array; these initializers run when the form is
    ''' constructed, so those paths must already be set by then.
    ''' </summary>
    Private m_ConnectionDB1 As New OleDbConnection(p_strOnlinePathDB(1))
    Private m_ConnectionDB2 As New OleDbConnection(p_strOnlinePathDB(2))
    Private m_ConnectionDB3 As New OleDbConnection(p_strOnlinePathDB(3))
    Private m_ConnectionDB4 As New OleDbConnection(p_strOnlinePathDB(4))
    Private m_ConnectionDB5 As New OleDbConnection(p_strOnlinePathDB(5))
    Private m_ConnectionM As New OleDbConnection(p_strOnlinePathM)
    Private m_ConnectionW As New OleDbConnection(p_strOnlinePathW)
    '=========================================================================
    '= OleDb Command Objects
    '=========================================================================
    Private m_command As New OleDbCommand("", m_Connection)
    ''' <summary>
    ''' Each command stays bound to its own connection for the life of the form; nothing here opens
    ''' that connection.
    ''' </summary>
    Private m_commandDB1 As New OleDbCommand("", m_ConnectionDB1)
    Private m_commandDB2 As New OleDbCommand("", m_ConnectionDB2)
    Private m_commandDB3 As New OleDbCommand("", m_ConnectionDB3)
    Private m_commandDB4 As New OleDbCommand("", m_ConnectionDB4)
    Private m_commandDB5 As New OleDbCommand("", m_ConnectionDB5)
    Private m_commandM As New OleDbCommand("", m_ConnectionM)
    Private m_commandW As New OleDbCommand("", m_ConnectionW)
    '=========================================================================
    '= Data Objects this Form (for "Select" statements)
    '=========================================================================
    'MAIN DATABASE
    'Other Templates
    Private m_recSelect As New DataTable
    'Work File
    Private m_recSelect1 As New DataTable
    'AddressBookFiles
    Private m_recSelectA As New DataTable
    'mid recovery file header
    Private m_recSelectHead As New DataTable
    Private m_recSelectLT As New DataTable
    'Compressed File
    Private m_recSelect2 As New DataTable
    'Generic Report
    Private m_recSelect3 As New DataTable
    'Special Letters
    Private m_recSelect4 As New DataTable
    'HorticultureFiles
    Private m_recSelect5 As New DataTable
    'AgChemicalFiles
    Private m_recSelect6 As New DataTable
    'scheduled routines
    Private m_recSelect7 As New DataTable
    'P-Files
    Private m_recSelectP As New DataTable
    'Print File
    Private m_recSelectPrint As New DataTable
    'MRP Main Database
    Private m_recSelectM As New DataTable
    'Other Database
    Private m_recSelect_Other As New DataTable
    'OTHER DATABASE *****WEEDFILE.MDB
    'Work file
    Private m_recSelectW As New DataTable
    'Recreate File
    Private m_recSelectR As New DataTable
    'Sync File
    Private m_recSelectSync As New DataTable
    'User group header
    Private m_recSelectU As New DataTable
    'Line Items
    Private m_recSelectX As New DataTable

    ''' <summary>
    ''' An upper bound of 48 gives 49 slots, indices 0 through 48; the four Short arrays below share
    ''' this size, so one index reaches the matching entry in all five.
    ''' </summary>
    Private m_strPathFile(48) As String
    Private m_shoPerforatedFile(48) As Short
    Private m_shoOtherPaperFile(48) As Short
    Private m_shoCopies(48) As Short
    Private m_shoUnScheduled(48) As Short
    ''' <summary>
    ''' A bound of 25 gives 26 slots (0 to 25); the envelope flag arrays below use 12 (13 slots) or
    ''' 25 (26 slots).
    ''' </summary>
    Private m_strMergePathJ(25) As String
    Private m_strMergePathC(25) As String
    Private m_shoBarMax As Short = 500
    Private m_strMergeNameC(25) As String
    Private m_strMergeNameJ(25) As String
    Private m_blnNeedEnvelope1CJC(12) As Boolean
    Private m_blnNeedEnvelope2CJC(25) As Boolean
    Private m_blnNeedEnvelope1CJD(12) As Boolean
    Private m_blnNeedEnvelope2CJD(25) As Boolean
    Private m_blnNeedEnvelope1JJC(12) As Boolean
    Private m_blnNeedEnvelope2JJC(25) As Boolean
    Private m_blnNeedEnvelope1JJD(12) As Boolean
    Private m_blnNeedEnvelope2JJD(25) As Boolean
    Private m_blnNeedEnvelope1SJC(12) As Boolean
    ''' <summary>
    ''' A bound of 5 gives six slots, indices 0 through 5, in both this array and the next.
    ''' </summary>
    Private m_shoUseLO(5) As Short
    Private m_shoOldLO(5) As Short

    ''' <summary>
    ''' Field initializers, including every connection and command above, run before
    ''' InitializeComponent, so a bad connection path fails during construction.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally ensures the base form is disposed even if disposing the component container
        ' throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)

        End Try
    End Sub

    'Required by the Windows Form Designer

End Class
