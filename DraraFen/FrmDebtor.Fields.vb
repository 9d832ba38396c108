' Holds the debtor form's shared data-access state: OLE DB connections built from global
' connection and path strings, reusable commands bound to those connections, and DataTables for
' query results. These are field initializers, so the global strings are read once, when the form
' is constructed, and must be set before a FrmDebtor is created. The constructor then builds the
' designer controls, and Dispose releases the designer components.
Imports System.Data.OleDb

Partial Public Class FrmDebtor
    Inherits System.Windows.Forms.Form

    '###########################################################################################################################################################
    '################################################ V A R I A B L E N   +   C L A S S - O B J E K T E ########################################################
    '###########################################################################################################################################################

    Dim m_Connection               As New OleDb.OleDbConnection(p_strConnectionString & p_strDraraFenPath & p_strMainPassword)
    Dim m_Connection3              As New OleDb.OleDbConnection(p_strConnectionString & p_strPathPath)
    Dim m_ConnectionDB1            As New OleDb.OleDbConnection(p_strOnlinePathDB(1))
    Dim m_ConnectionDB2            As New OleDb.OleDbConnection(p_strOnlinePathDB(2))
    Dim m_ConnectionDB3            As New OleDb.OleDbConnection(p_strOnlinePathDB(3))
    Dim m_ConnectionDB4            As New OleDb.OleDbConnection(p_strOnlinePathDB(4))
    Dim m_ConnectionDB5            As New OleDb.OleDbConnection(p_strOnlinePathDB(5))
    Dim m_ConnectionM              As New OleDb.OleDbConnection(p_strOnlinePathM)
    Dim m_ConnectionW              As New OleDb.OleDbConnection(p_strOnlinePathW)
    Dim m_ConnectionZ              As New OleDb.OleDbConnection(p_strOnlinePathZ)
    ''' <summary>
    ''' Each command starts with empty text, so callers must set CommandText before executing, and
    ''' must open the bound connection separately.
    ''' </summary>
    Dim m_command                  As New OleDb.OleDbCommand("", m_Connection)
    Dim m_command3                 As New OleDb.OleDbCommand("", m_Connection3)
    Dim m_commandDB1               As New OleDb.OleDbCommand("", m_ConnectionDB1)
    Dim m_commandDB2               As New OleDb.OleDbCommand("", m_ConnectionDB2)
    Dim m_commandDB3               As New OleDb.OleDbCommand("", m_ConnectionDB3)
    Dim m_commandDB4               As New OleDb.OleDbCommand("", m_ConnectionDB4)
    Dim m_commandDB5               As New OleDb.OleDbCommand("", m_ConnectionDB5)
    Dim m_commandM                 As New OleDb.OleDbCommand("", m_ConnectionM)
    Dim m_commandW                 As New OleDb.OleDbCommand("", m_ConnectionW)
    ''' <summary>
    ''' These commands share the connections of the DB commands above, so both sets depend on the
    ''' same connection being open.
    ''' </summary>
    Dim m_commandUserDB1           As New OleDb.OleDbCommand("", m_ConnectionDB1)
    Dim m_commandUserDB2           As New OleDb.OleDbCommand("", m_ConnectionDB2)
    Dim m_commandUserDB3           As New OleDb.OleDbCommand("", m_ConnectionDB3)
    Dim m_commandUserDB4           As New OleDb.OleDbCommand("", m_ConnectionDB4)
    Dim m_commandUserDB5           As New OleDb.OleDbCommand("", m_ConnectionDB5)
    Dim m_recSelect                As New DataTable
    Dim m_recSelect1               As New DataTable
    Dim m_recSelect2               As New DataTable
    Dim m_recSelect3               As New DataTable
    Dim m_recSelectGarn            As New DataTable
    Dim m_recSelectM               As New DataTable
    Dim m_recSelectZ               As New DataTable
    ''' <summary>
    ''' Starts at 1 rather than the Short default of 0.
    ''' </summary>
    Dim m_shoOnShow                As Short = 1
    ''' <summary>
    ''' An upper bound of 5 gives six elements, indices 0 to 5, all starting at 0.
    ''' </summary>
    Dim m_shoUseLO(5)              As Short

    'Wird vom Windows Form-Designer benötigt.

    Public Sub New()
        InitializeComponent()
    End Sub

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form is disposed even if disposing the component
        ' container throws.
        Try
            ' components stays Nothing when the designer created no components, and nothing is
            ' released when disposing is False.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
