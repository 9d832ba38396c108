' Holds the preferences form's database access objects and per-instance state. These are eight
' OleDb connections, each paired with one command, plus DataTables, colours and flag arrays, all
' created by field initializers when the form is constructed. Those initializers read the shared
' p_ values at that moment, so later changes to those values do not reach a form that already
' exists. The constructor only builds the designer controls, and Dispose releases the designer's
' components.
Imports System.Data.OleDb

Partial Public Class FrmPreferences
    Inherits Form

    'Required by the Windows Form Designer

    Private m_Connection As OleDbConnection = New OleDbConnection(p_strConnectionString & p_strDraraFenPath & p_strMainPassword)
    Private m_Connection4 As OleDbConnection = New OleDbConnection(p_strOnlinePath4)
    Private m_ConnectionDB1 As OleDbConnection = New OleDbConnection(p_strOnlinePathDB1)
    Private m_ConnectionDB2 As OleDbConnection = New OleDbConnection(p_strOnlinePathDB2)
    Private m_ConnectionDB3 As OleDbConnection = New OleDbConnection(p_strOnlinePathDB3)
    Private m_ConnectionDB4 As OleDbConnection = New OleDbConnection(p_strOnlinePathDB4)
    Private m_ConnectionDB5 As OleDbConnection = New OleDbConnection(p_strOnlinePathDB5)
    Private m_ConnectionW As OleDbConnection = New OleDbConnection(p_strOnlinePathW)

    ''' <summary>
    ''' Each command starts with empty text and is bound to the connection with the same suffix, so
    ''' callers must set CommandText and open that connection before executing.
    ''' </summary>
    Private m_command As OleDbCommand = New OleDbCommand("", m_Connection)
    Private m_command4 As OleDbCommand = New OleDbCommand("", m_Connection4)
    Private m_commandDB1 As OleDbCommand = New OleDbCommand("", m_ConnectionDB1)
    Private m_commandDB2 As OleDbCommand = New OleDbCommand("", m_ConnectionDB2)
    Private m_commandDB3 As OleDbCommand = New OleDbCommand("", m_ConnectionDB3)
    Private m_commandDB4 As OleDbCommand = New OleDbCommand("", m_ConnectionDB4)
    Private m_commandDB5 As OleDbCommand = New OleDbCommand("", m_ConnectionDB5)
    Private m_commandW As OleDbCommand = New OleDbCommand("", m_ConnectionW)


    Private m_recSelect As DataTable = New DataTable()
    Private m_recSelect1 As DataTable = New DataTable()
    Private m_recSelect2 As DataTable = New DataTable()
    Private m_recSelectA As DataTable = New DataTable()
    Private m_recSelect_Company As DataTable = New DataTable()
    Private m_recSelect_Other As DataTable = New DataTable()
    Private m_recSelectC As DataTable = New DataTable()
    Private m_recSelectAcc As DataTable = New DataTable()
    Private m_recSelectD As DataTable = New DataTable()
    Private m_recSelectDel As DataTable = New DataTable()
    Private m_recSelectP1 As DataTable = New DataTable()
    Private m_recSelectU As DataTable = New DataTable()
    Private m_recSelectRI As DataTable = New DataTable()
    Private m_recSelectRPS As DataTable = New DataTable()
    Private m_recSelectPG As DataTable = New DataTable()
    Private m_recSelectW As DataTable = New DataTable()


    Private m_shoStateNumber As Short = 0
    Private m_clrBackColorMove As Color = p_clrBackColorMove
    Private m_clrBackColorDefault As Color = p_clrBackColorDefault
    Private m_clrFontColorDefault As Color = p_clrFontColorDefault

    ''' <summary>
    ''' A Visual Basic array bound is the upper index, so these (12) arrays hold 13 flags (0 to 12)
    ''' and the (25) arrays hold 26.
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
    ''' Six entries, indices 0 to 5.
    ''' </summary>
    Private m_shoUseLO(5) As Short

    ''' <summary>
    ''' The field initializers above have already run when this body executes, so the connections
    ''' and tables exist before the controls are built.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally ensures MyBase.Dispose still runs if disposing the components throws.
        ' When disposing is False, only the base call is made.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
