' Backing fields and lifetime code for a login form. The fields hold up to five numbered user-name
' and password entry groups, a progress bar and two check boxes, along with a bank of OLE DB
' connections, each paired with a command that starts with empty text. The connections, commands
' and DataTables are built by field initializers. Those run before the constructor body calls
' InitializeComponent, so every global path and connection string they concatenate must already
' hold its value when the form is created. Dispose releases the designer's component container
' before the base form.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FrmLogin
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets event handlers bind to these controls through Handles clauses, so renaming a
    ''' control also means renaming every Handles reference to it.
    ''' </summary>
    Friend WithEvents LogoPictureBox As PictureBox
    Friend WithEvents lblUserName1 As Label
    Friend WithEvents lblPassword1 As Label
    Friend WithEvents TxtUserName1 As TextBox
    Friend WithEvents TxtPassword1 As TextBox
    Friend WithEvents cmdOk As Button
    Friend WithEvents CmdCancel As Button
    Friend WithEvents TxtUserName2 As TextBox
    Friend WithEvents LblPassword2 As Label
    Friend WithEvents LblUserName2 As Label
    Friend WithEvents LblCompany2 As Label
    Friend WithEvents LblCompany3 As Label
    Friend WithEvents TxtPassword3 As TextBox
    Friend WithEvents TxtUserName3 As TextBox
    Friend WithEvents LblPassword3 As Label
    Friend WithEvents LblUserName3 As Label
    Friend WithEvents LblCompany4 As Label
    Friend WithEvents TxtPassword4 As TextBox
    Friend WithEvents TxtUserName4 As TextBox
    Friend WithEvents LblPassword4 As Label
    Friend WithEvents LblUserName4 As Label
    Friend WithEvents LblCompany5 As Label
    Friend WithEvents TxtPassword5 As TextBox
    Friend WithEvents TxtUserName5 As TextBox
    Friend WithEvents LblPassword5 As Label
    Friend WithEvents LblUserName5 As Label
    Friend WithEvents lblLine As Label
    Friend WithEvents LblCompany1 As Label
    Friend WithEvents ProgressBar1 As ProgressBar
    Friend WithEvents PicLogo As PictureBox
    Friend WithEvents ChkDisableLocal As CheckBox
    Friend WithEvents ChkMaster As CheckBox
    Friend WithEvents txtMasterID As TextBox
    Friend WithEvents Label1 As Label

    ''' <summary>
    ''' The connection string is plain concatenation of three globals with nothing inserted between
    ''' them, so each part must carry its own separators. The value is read once, when the form
    ''' instance is created, and later changes to the globals do not reach this connection.
    ''' </summary>
    Private m_Connection As OleDbConnection = New OleDb.OleDbConnection(p_strConnectionString & p_strDraraFenPath & p_strMainPassword)
    Private m_Connection3 As OleDbConnection = New OleDb.OleDbConnection(p_strConnectionString & p_strPathPath)
    Private m_Connection4 As OleDbConnection = New OleDb.OleDbConnection(p_strOnlinePath4)
    Private m_Connection7 As OleDbConnection = New OleDb.OleDbConnection(p_strOnlinePath7)
    Private m_Connection7A As OleDbConnection = New OleDb.OleDbConnection(p_strOnlinePath7A)
    ''' <summary>
    ''' These five connections start with an empty connection string, so ConnectionString must be
    ''' assigned before Open. Until then Open throws instead of connecting.
    ''' </summary>
    Private m_ConnectionDB1 As OleDbConnection = New OleDb.OleDbConnection("")
    Private m_ConnectionDB2 As OleDbConnection = New OleDb.OleDbConnection("")
    Private m_ConnectionDB3 As OleDbConnection = New OleDb.OleDbConnection("")
    Private m_ConnectionDB4 As OleDbConnection = New OleDb.OleDbConnection("")
    Private m_ConnectionDB5 As OleDbConnection = New OleDb.OleDbConnection("")
    Private m_ConnectionH As OleDbConnection = New OleDb.OleDbConnection(p_strConnectionString & p_strDraraFenPathH & p_strMainPassword)
    Private m_ConnectionM As OleDbConnection = New OleDb.OleDbConnection(p_strOnlinePathM)
    Private m_ConnectionW As OleDbConnection = New OleDb.OleDbConnection(p_strOnlinePathW)

    ''' <summary>
    ''' Each command is created with empty text and bound to the matching connection object above,
    ''' so CommandText must be set before any Execute call. Because the command keeps a reference to
    ''' that same object, a connection string assigned later to, for example, m_ConnectionDB1 is
    ''' seen by m_commandDB1 as well.
    ''' </summary>
    Private m_command As OleDbCommand = New OleDb.OleDbCommand("", m_Connection)
    Private m_command3 As OleDbCommand = New OleDb.OleDbCommand("", m_Connection3)
    Private m_command4 As OleDbCommand = New OleDb.OleDbCommand("", m_Connection4)
    Private m_command7 As OleDbCommand = New OleDb.OleDbCommand("", m_Connection7)
    Private m_command7A As OleDbCommand = New OleDb.OleDbCommand("", m_Connection7A)
    Private m_commandDB1 As OleDbCommand = New OleDb.OleDbCommand("", m_ConnectionDB1)
    Private m_commandDB2 As OleDbCommand = New OleDb.OleDbCommand("", m_ConnectionDB2)
    Private m_commandDB3 As OleDbCommand = New OleDb.OleDbCommand("", m_ConnectionDB3)
    Private m_commandDB4 As OleDbCommand = New OleDb.OleDbCommand("", m_ConnectionDB4)
    Private m_commandDB5 As OleDbCommand = New OleDb.OleDbCommand("", m_ConnectionDB5)
    Private m_commandH As OleDbCommand = New OleDb.OleDbCommand("", m_ConnectionH)
    Private m_commandM As OleDbCommand = New OleDb.OleDbCommand("", m_ConnectionM)
    Private m_commandW As OleDbCommand = New OleDb.OleDbCommand("", m_ConnectionW)

    ''' <summary>
    ''' The adapters are declared but not created, so each stays Nothing until code assigns it, and
    ''' calling Fill on one before then throws a NullReferenceException.
    ''' </summary>
    Private m_daDataAdapter As OleDb.OleDbDataAdapter
    Private m_daDataAdapterH5 As OleDb.OleDbDataAdapter
    Private m_daDataAdapterH6 As OleDb.OleDbDataAdapter
    Private m_daDataAdapterH7 As OleDb.OleDbDataAdapter
    Private m_daDataAdapterH8 As OleDb.OleDbDataAdapter
    Private m_daDataAdapterH9 As OleDb.OleDbDataAdapter
    Private m_daDataAdapterM3 As OleDb.OleDbDataAdapter
    Private m_daDataAdapterM4 As OleDb.OleDbDataAdapter
    Private m_daDataAdapterM5 As OleDb.OleDbDataAdapter
    Private m_daDataAdapterM6 As OleDb.OleDbDataAdapter
    Private m_daDataAdapterM7 As OleDb.OleDbDataAdapter
    Private m_daDataAdapterM8 As OleDb.OleDbDataAdapter
    Private m_daDataAdapterM9 As OleDb.OleDbDataAdapter
    Private m_daDataAdapterMain As OleDb.OleDbDataAdapter
    Private m_daDataAdapterOnline As OleDb.OleDbDataAdapter
    Private m_daDataAdapterRPS As OleDb.OleDbDataAdapter
    Private m_daDataAdapterW As OleDb.OleDbDataAdapter

    ''' <summary>
    ''' The tables start empty and are shared by the whole form instance. A Fill into a table that
    ''' already has rows adds to them rather than replacing them, so a table reused for a second
    ''' query needs Clear first.
    ''' </summary>
    Private m_recSelect As DataTable = New DataTable
    Private m_recSelect1 As DataTable = New DataTable
    Private m_recSelect2 As DataTable = New DataTable
    Private m_recSelect3 As DataTable = New DataTable
    Private m_recSelect4 As DataTable = New DataTable
    Private m_recSelect5 As DataTable = New DataTable
    Private m_recSelect6 As DataTable = New DataTable
    Private m_recSelect7 As DataTable = New DataTable
    Private m_recSelectChkData As DataTable = New DataTable
    Private m_recSelectC As DataTable = New DataTable
    Private m_recSelectCo As DataTable = New DataTable
    Private m_recSelectD As DataTable = New DataTable
    Private m_recSelectDups As DataTable = New DataTable
    Private m_recSelectE As DataTable = New DataTable
    Private m_recSelectGar As DataTable = New DataTable
    Private m_recSelectGarn As DataTable = New DataTable
    Private m_recSelectHistory5 As DataTable = New DataTable
    Private m_recSelectHistory6 As DataTable = New DataTable
    Private m_recSelectHistory7 As DataTable = New DataTable
    Private m_recSelectHistory8 As DataTable = New DataTable
    Private m_recSelectHistory9 As DataTable = New DataTable
    Private m_recSelectIO As DataTable = New DataTable
    Private m_recSelectMain2 As DataTable = New DataTable
    Private m_recSelectMain3 As DataTable = New DataTable
    Private m_recSelectMain4 As DataTable = New DataTable
    Private m_recSelectMain5 As DataTable = New DataTable
    Private m_recSelectMain6 As DataTable = New DataTable
    Private m_recSelectMain7 As DataTable = New DataTable
    Private m_recSelectMain8 As DataTable = New DataTable
    Private m_recSelectMain9 As DataTable = New DataTable
    Private m_recSelectMM As DataTable = New DataTable
    Private m_recSelectMM1 As DataTable = New DataTable
    Private m_recSelectN As DataTable = New DataTable
    Private m_recSelectU As DataTable = New DataTable
    Private m_recSelectUser As DataTable = New DataTable
    Private m_recSelectR As DataTable = New DataTable
    Private m_recSelectRPS As DataTable = New DataTable
    Private m_recSelectRD2 As DataTable = New DataTable
    Private m_recSelectW As DataTable = New DataTable
    Private m_recSelectWFields As DataTable = New DataTable
    Private m_recSelectWO As DataTable = New DataTable
    Private m_recSelectWM As DataTable = New DataTable
    Private m_recSelectSyncCount As DataTable = New DataTable
    Private m_shoWhereToGo As Short
    Private m_shoStatusBar As Short
    ''' <summary>
    ''' This is the only Short field with a nonzero start value, 1200. The other Short fields start
    ''' at 0 and the String fields start as Nothing.
    ''' </summary>
    Private m_shoBarMax As Short = 1200
    Private m_strSQL As String
    Private m_shoUpdateAccount As Short
    Private m_strCompanyName As String
    Private m_strCompanyContact As String
    Private m_strCompanyAddress1 As String
    Private m_strCompanyAddress2 As String
    Private m_strCompanyPhone As String
    Private m_strCompanyEmail As String
    Private m_strAffiliation As String
    Private m_strComputerName As String
    Private m_shoSuspend As Short
    Private m_strCompanyPhone2 As String
    Private m_strCompanyFax As String
    Private m_strCompanyWebSite As String
    Private m_strAgreeCompany As String
    Private m_strAgreeState As String
    Private m_strAgreeStateUpperCase As String
    Private m_strAgreeType As String
    Private m_strAgreeDays As String
    Private m_strEnvelopeReturnName As String
    Private m_shoMasterDone As Short
    Private m_shoRedo As Short
    Private m_shoNeedInsert As Short
    ''' <summary>
    ''' Now is captured when the field initializers run, before InitializeComponent, so the value
    ''' marks when the form object was built rather than when it was shown.
    ''' </summary>
    Private m_dteStart As Date = Now
    Private m_shoTransfer As Short
    Private m_shoCheckDBDups As Short
    Private m_shoSkipShutDown As Short
    Private m_strErrorLine As String
    Private m_shoUseDatabase As Short
    Private m_lngReturn As Long
    ''' <summary>
    ''' A VB array declaration gives the upper bound, so (5) makes six elements, indexed 0 through
    ''' 5, all starting at 0.
    ''' </summary>
    Private m_shoUseLO(5) As Short
    Private m_strWhichRead As String
    Private m_shoEndCount As Short
    Private m_shoStartCount As Short
    Private m_strNewIDNumber As String
    Private m_shoSkipError As Short
    Private m_shoNeedSyncWipe As Short

    ''' <summary>
    ''' InitializeComponent is called after the field initializers above have already run, so the
    ''' connections and tables exist before any control is created.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base Dispose run even if disposing the component container throws.
        Try
            ' components is only disposed on an explicit Dispose call (disposing True) and only
            ' when it is not Nothing. This avoids a NullReferenceException when the form has no
            ' designer components and keeps the finalizer path away from managed objects.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Base disposal releases the window handle and child controls. The OLE DB connections
            ' declared above are not part of components, so nothing here closes them.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
