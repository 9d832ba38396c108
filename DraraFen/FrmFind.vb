' Holds the designer-built controls and the data-access state of the FrmFind search form. It opens
' nothing itself, but it creates one OleDb connection to the main database, one for each of
' p_strOnlinePathDB entries 1 through 5, and one for p_strOnlinePathW. Every command object starts
' with empty SQL and is tied to one of the first six connections, so its CommandText must be set
' before it is run. The adapters, DataTables and flag fields are instance state that is shared
' across the form's handlers for as long as the form lives.
Option Explicit On
Imports System.Data.OleDb

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmFind
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form's Dispose still runs even if disposing the
        ' component container throws.
        Try
            ' The container is disposed only on an explicit Dispose (disposing True), not from
            ' finalization, and only when the designer created one.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents optEquals As System.Windows.Forms.RadioButton
    Friend WithEvents optContains As System.Windows.Forms.RadioButton
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents optName As System.Windows.Forms.RadioButton
    Friend WithEvents optLastName As System.Windows.Forms.RadioButton
    Friend WithEvents optFirstName As System.Windows.Forms.RadioButton
    Friend WithEvents optAddress As System.Windows.Forms.RadioButton
    Friend WithEvents optCity As System.Windows.Forms.RadioButton
    Friend WithEvents optState As System.Windows.Forms.RadioButton
    Friend WithEvents optZip As System.Windows.Forms.RadioButton
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtSearchPhone As System.Windows.Forms.TextBox
    Friend WithEvents chkCase As System.Windows.Forms.CheckBox
    Friend WithEvents optEmail As System.Windows.Forms.RadioButton
    Friend WithEvents optMemo As System.Windows.Forms.RadioButton
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents lblMatchHeader As System.Windows.Forms.Label
    Friend WithEvents optCountyCourt As System.Windows.Forms.RadioButton
    Friend WithEvents optCountyRes As System.Windows.Forms.RadioButton
    Friend WithEvents optSSN As System.Windows.Forms.RadioButton
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents lstDB As System.Windows.Forms.ListBox
    Friend WithEvents lstWhoAssigned As System.Windows.Forms.ComboBox
    Friend WithEvents chkSeeIndy As System.Windows.Forms.CheckBox
    Friend WithEvents chkDefault As System.Windows.Forms.CheckBox
    Friend WithEvents chkAdmin As CheckBox
    Friend WithEvents LinkLabel1 As LinkLabel

    ''' <summary>
    ''' The connection string is the three module-level strings joined in this order, and field
    ''' initializers run when the form is constructed, so those strings must already be set before a
    ''' FrmFind is created.
    ''' </summary>
    Dim m_Connection As New OleDbConnection(p_strConnectionString & p_strDraraFenPath & p_strMainPassword)

    ''' <summary>
    ''' Only indices 1 to 5 are read, so p_strOnlinePathDB needs at least six slots or constructing
    ''' the form throws IndexOutOfRangeException.
    ''' </summary>
    Dim m_ConnectionDB1 As New OleDbConnection(p_strOnlinePathDB(1))
    Dim m_ConnectionDB2 As New OleDbConnection(p_strOnlinePathDB(2))
    Dim m_ConnectionDB3 As New OleDbConnection(p_strOnlinePathDB(3))
    Dim m_ConnectionDB4 As New OleDbConnection(p_strOnlinePathDB(4))
    Dim m_ConnectionDB5 As New OleDbConnection(p_strOnlinePathDB(5))

    Dim m_ConnectionW As New OleDbConnection(p_strOnlinePathW)

    Dim m_daDataAdapter As System.Data.OleDb.OleDbDataAdapter
    Dim m_daDataAdapterOnline As System.Data.OleDb.OleDbDataAdapter
    ''' <summary>
    ''' Initializers run in declaration order, so each connection field is already assigned when its
    ''' command is built here. Moving these above the connections would bind them to Nothing.
    ''' </summary>
    Dim m_command As New OleDbCommand("", m_Connection)
    Dim m_commandDB1 As New OleDbCommand("", m_ConnectionDB1)
    Dim m_commandDB2 As New OleDbCommand("", m_ConnectionDB2)
    Dim m_commandDB3 As New OleDbCommand("", m_ConnectionDB3)
    Dim m_commandDB4 As New OleDbCommand("", m_ConnectionDB4)
    Dim m_commandDB5 As New OleDbCommand("", m_ConnectionDB5)

    ''' <summary>
    ''' These tables are created once per form, and Fill appends to existing rows, so reuse keeps
    ''' earlier results unless the table is cleared.
    ''' </summary>
    Dim m_recSelect As New DataTable
    Dim m_recSelect1 As New DataTable
    Dim m_recSelectU As New DataTable

    Dim m_shoWhereToGo As Short
    Dim m_strSQL As String
    Dim m_shoLinda As Short
    Dim m_strErrorLine As String
    ''' <summary>
    ''' The bound 5 gives six elements, indices 0 to 5, so the array can be indexed 1 to 5 in step
    ''' with the numbered connections.
    ''' </summary>
    Dim m_shoUseLO(5) As Short
    Dim m_shoUseDatabase As Short
    Dim m_lngReturn As Long

    Dim m_strWhichRead As String
    Dim m_shoCancel As Short

    Public Sub New()
        InitializeComponent()
    End Sub

End Class
