' Holds the shared state of a letters form: one OleDb connection and one reusable command per data
' source, empty DataTables, fixed-size path arrays, ToolTips and Boolean flag arrays, plus the
' constructor and Dispose. Field initializers build every connection and command before
' InitializeComponent runs in New, so the global connection strings they read must already be set
' when the form is constructed. Each command starts with empty text and is bound to one
' connection, so callers must set CommandText and open that connection before executing. Office
' interop types are imported only when COMPILE_LEGAL is 1.
Imports System.Data.OleDb
#If COMPILE_LEGAL = 1 Then
Imports Microsoft.Office.Interop
#End If
Imports System.Runtime.InteropServices.Marshal

Partial Public Class FrmLetters
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The connection string is the three globals joined in this order with no separator.
    ''' OleDbConnection parses it in its constructor, so a malformed result throws while the form is
    ''' being created.
    ''' </summary>
    Private m_Connection As OleDbConnection = New OleDbConnection(p_strConnectionString & p_strDraraFenPath & p_strMainPassword)
    Private m_Connection4 As OleDbConnection = New OleDbConnection(p_strOnlinePath4)
    Private m_ConnectionDB1 As New System.Data.OleDb.OleDbConnection(p_strOnlinePathDB1)
    Private m_ConnectionDB2 As New System.Data.OleDb.OleDbConnection(p_strOnlinePathDB2)
    Private m_ConnectionDB3 As New System.Data.OleDb.OleDbConnection(p_strOnlinePathDB3)
    Private m_ConnectionDB4 As New System.Data.OleDb.OleDbConnection(p_strOnlinePathDB4)
    Private m_ConnectionDB5 As New System.Data.OleDb.OleDbConnection(p_strOnlinePathDB5)
    Private m_ConnectionW As New System.Data.OleDb.OleDbConnection(p_strOnlinePathW)
    ''' <summary>
    ''' Each command is reused for its own connection, so the text and parameters from one use stay
    ''' in place until they are replaced.
    ''' </summary>
    Private m_command As OleDbCommand = New OleDbCommand("", m_Connection)
    Private m_command4 As OleDbCommand = New OleDbCommand("", m_Connection4)
    Private m_commandDB1 As System.Data.OleDb.OleDbCommand = New System.Data.OleDb.OleDbCommand("", m_ConnectionDB1)
    Private m_commandDB2 As System.Data.OleDb.OleDbCommand = New System.Data.OleDb.OleDbCommand("", m_ConnectionDB2)
    Private m_commandDB3 As System.Data.OleDb.OleDbCommand = New System.Data.OleDb.OleDbCommand("", m_ConnectionDB3)
    Private m_commandDB4 As System.Data.OleDb.OleDbCommand = New System.Data.OleDb.OleDbCommand("", m_ConnectionDB4)
    Private m_commandDB5 As System.Data.OleDb.OleDbCommand = New System.Data.OleDb.OleDbCommand("", m_ConnectionDB5)
    Private m_commandW As System.Data.OleDb.OleDbCommand = New System.Data.OleDb.OleDbCommand("", m_ConnectionW)
    ''' <summary>
    ''' These tables live as long as the form. Filling one that already holds rows adds to them
    ''' unless it is cleared first.
    ''' </summary>
    Private m_recSelect As New DataTable
    Private m_recSelect1 As New DataTable
    Private m_recSelect2 As New DataTable
    Private m_recSelect_Company As New DataTable
    Private m_recSelect_Other As New DataTable
    Private m_recSelectC As New DataTable
    Private m_recSelectAcc As New DataTable
    Private m_recSelectDel As New DataTable
    Private m_recSelectP1 As New DataTable
    Private m_recSelectRI As New DataTable
    ''' <summary>
    ''' VB array sizes are upper bounds, so these hold 101, 101 and 51 entries, at indexes 0 to 100
    ''' and 0 to 50. An index outside that range throws IndexOutOfRangeException.
    ''' </summary>
    Private m_strCollectionPath(100) As String
    Private m_strJudgmentPath(100) As String
    Private m_strSolicitationPath(50) As String
    ''' <summary>
    ''' These ToolTips are plain fields and are not added to the components container, so the
    ''' Dispose below does not release them.
    ''' </summary>
    Private toolTipJ1 As New System.Windows.Forms.ToolTip
    Private toolTipJ2 As New System.Windows.Forms.ToolTip
    Private toolTipJ3 As New System.Windows.Forms.ToolTip
    Private toolTipJ4 As New System.Windows.Forms.ToolTip
    Private toolTipJ5 As New System.Windows.Forms.ToolTip
    Private toolTipJ6 As New System.Windows.Forms.ToolTip
    Private toolTipJ7 As New System.Windows.Forms.ToolTip
    Private toolTipJ8 As New System.Windows.Forms.ToolTip
    Private toolTipJ9 As New System.Windows.Forms.ToolTip
    Private toolTipJ10 As New System.Windows.Forms.ToolTip
    Private toolTipJ11 As New System.Windows.Forms.ToolTip
    Private toolTipJ12 As New System.Windows.Forms.ToolTip
    Private toolTipC1 As New System.Windows.Forms.ToolTip
    Private toolTipC2 As New System.Windows.Forms.ToolTip
    Private toolTipC3 As New System.Windows.Forms.ToolTip
    Private toolTipC4 As New System.Windows.Forms.ToolTip
    Private toolTipC5 As New System.Windows.Forms.ToolTip
    Private toolTipC6 As New System.Windows.Forms.ToolTip
    Private toolTipC7 As New System.Windows.Forms.ToolTip
    Private toolTipC8 As New System.Windows.Forms.ToolTip
    Private toolTipC9 As New System.Windows.Forms.ToolTip
    Private toolTipC10 As New System.Windows.Forms.ToolTip
    Private toolTipC11 As New System.Windows.Forms.ToolTip
    Private toolTipC12 As New System.Windows.Forms.ToolTip
    Private toolTipS2 As New System.Windows.Forms.ToolTip
    Private toolTipS3 As New System.Windows.Forms.ToolTip
    Private toolTipS4 As New System.Windows.Forms.ToolTip
    Private toolTipS5 As New System.Windows.Forms.ToolTip
    Private toolTipS6 As New System.Windows.Forms.ToolTip
    Private toolTipS7 As New System.Windows.Forms.ToolTip
    Private toolTipS8 As New System.Windows.Forms.ToolTip
    Private toolTipS9 As New System.Windows.Forms.ToolTip
    Private toolTipS10 As New System.Windows.Forms.ToolTip
    Private toolTipS11 As New System.Windows.Forms.ToolTip
    ''' <summary>
    ''' A size of 12 or 25 gives 13 or 26 flags, at indexes 0 to 12 and 0 to 25. Every flag starts
    ''' as False.
    ''' </summary>
    Private m_blnNeedEnvelope1CJC(12) As Boolean
    Private m_blnNeedEnvelope1CJD(12) As Boolean
    Private m_blnNeedEnvelope2CJC(25) As Boolean
    Private m_blnNeedEnvelope2CJD(25) As Boolean
    Private m_blnNeedEnvelope1JJC(12) As Boolean
    Private m_blnNeedEnvelope1JJD(12) As Boolean
    Private m_blnNeedEnvelope2JJC(25) As Boolean
    Private m_blnNeedEnvelope2JJD(25) As Boolean
    Private m_blnNeedEnvelope1SJC(12) As Boolean
    ''' <summary>
    ''' Six Short slots, at indexes 0 to 5, all starting at zero.
    ''' </summary>
    Private m_shoUseLO(5) As Short

    ''' <summary>
    ''' All field initializers above have run by this point, so the connections, commands and tables
    ''' already exist when InitializeComponent executes.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure the base Form is disposed even if disposing the container throws.
        Try
            ' Components are released only on an explicit dispose. A call with disposing set to
            ' False skips them and goes straight to the base class.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
