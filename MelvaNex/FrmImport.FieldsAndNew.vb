' Holds the import form's construction and disposal, along with per-form OLE DB connections,
' commands and tables. Each connection is built from shared path and password strings when the
' form is created. All commands but one are bound to their matching connection, while
' m_Connection5 has none. Later changes to those strings do not affect a form that already exists.
Partial Public Class FrmImport
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base form dispose even if releasing the components throws.
        Try
            ' Components are released only on an explicit Dispose, not when finalization calls
            ' with False.
            If disposing Then
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer

#End Region
    ''' <summary>
    ''' The connection string is the three shared parts joined in this order with no separator.
    ''' </summary>
    Private m_Connection As New System.Data.OleDb.OleDbConnection(p_strConnectionString & p_strDraraFenPath & p_strMainPassword)
    Private m_Connection5 As New System.Data.OleDb.OleDbConnection(p_strOnlinePath5)
    Private m_ConnectionDB1 As New System.Data.OleDb.OleDbConnection(p_strOnlinePathDB1)
    Private m_ConnectionDB2 As New System.Data.OleDb.OleDbConnection(p_strOnlinePathDB2)
    Private m_ConnectionDB3 As New System.Data.OleDb.OleDbConnection(p_strOnlinePathDB3)
    Private m_ConnectionDB4 As New System.Data.OleDb.OleDbConnection(p_strOnlinePathDB4)
    Private m_ConnectionDB5 As New System.Data.OleDb.OleDbConnection(p_strOnlinePathDB5)
    Private m_ConnectionW As New System.Data.OleDb.OleDbConnection(p_strOnlinePathW)

    ''' <summary>
    ''' Each command starts with empty text and must be given SQL before it is executed.
    ''' </summary>
    Private m_command As New System.Data.OleDb.OleDbCommand("", m_Connection)
    Private m_commandDB1 As New System.Data.OleDb.OleDbCommand("", m_ConnectionDB1)
    Private m_commandDB2 As New System.Data.OleDb.OleDbCommand("", m_ConnectionDB2)
    Private m_commandDB3 As New System.Data.OleDb.OleDbCommand("", m_ConnectionDB3)
    Private m_commandDB4 As New System.Data.OleDb.OleDbCommand("", m_ConnectionDB4)
    Private m_commandDB5 As New System.Data.OleDb.OleDbCommand("", m_ConnectionDB5)
    Private m_commandW As New System.Data.OleDb.OleDbCommand("", m_ConnectionW)

    Private m_recSelect As New DataTable
    Private m_recSelect1 As New DataTable
    Private m_recSelectC As New DataTable
    Private m_recSelectCreditor As New DataTable
    Private m_recSelectDebtor As New DataTable
    Private m_recSelectID As New DataTable
    Private m_recSelectT As New DataTable
    Private m_recSelectU As New DataTable
    Private m_recSelectP As New DataTable
    Private m_recSelectRI As New DataTable

    ''' <summary>
    ''' VB bounds are inclusive, so this holds 101 names, indices 0 to 100.
    ''' </summary>
    Private m_strFieldName(100) As String
    ''' <summary>
    ''' This holds six flags, indices 0 to 5.
    ''' </summary>
    Private m_shoUseLO(5) As Short

End Class
