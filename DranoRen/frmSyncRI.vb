' A hidden or minimized Windows form that, once shown, starts the SyncRI routine on a worker
' thread. Load stamps p_dteSyncRI with the current time. Shown decides visibility from
' p_shoShowBrisanix and enables both timers. The first TimerCallSub tick, about one second later,
' disables that timer and starts SyncRI, which shares this form's connection, command, adapter and
' DataTable fields.
Imports System.Threading
Imports System.Data.OleDb

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSyncRI
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Interval is 1000 ms. Its tick handler turns it off before doing anything else, so it fires
    ''' once per time it is enabled.
    ''' </summary>
    Friend WithEvents TimerCallSub As System.Windows.Forms.Timer
    Friend WithEvents Label1 As Label
    ''' <summary>
    ''' Interval is 5000 ms. Shown enables it together with TimerCallSub, and it keeps ticking on
    ''' the UI thread while SyncRI runs.
    ''' </summary>
    Friend WithEvents TimerCheck4ShutDown As System.Windows.Forms.Timer

    ''' <summary>
    ''' Built when the form is constructed, so DranoRenModule.p_strOnlinePath must already hold a
    ''' connection string by then. The command is bound to it with empty text, so CommandText has to
    ''' be set before each execution.
    ''' </summary>
    Private m_Connection As New OleDbConnection(DranoRen.DranoRenModule.p_strOnlinePath)
    Private m_command As New OleDbCommand("", m_Connection)

    ''' <summary>
    ''' These connections start with empty connection strings, so ConnectionString must be assigned
    ''' before Open. Each command stays bound to its paired connection.
    ''' </summary>
    Private m_ConnectionH As New OleDbConnection("")
    Private m_commandH As New OleDbCommand("", m_ConnectionH)
    Private m_ConnectionW As New OleDbConnection("")
    Private m_commandW As New OleDbCommand("", m_ConnectionW)

    Private m_ConnectionDB1 As New OleDbConnection("")
    Private m_commandDB1 As New OleDbCommand("", m_ConnectionDB1)
    Private m_ConnectionDB2 As New OleDbConnection("")
    Private m_commandDB2 As New OleDbCommand("", m_ConnectionDB2)
    Private m_ConnectionDB3 As New OleDbConnection("")
    Private m_commandDB3 As New OleDbCommand("", m_ConnectionDB3)
    Private m_ConnectionDB4 As New OleDbConnection("")
    Private m_commandDB4 As New OleDbCommand("", m_ConnectionDB4)
    Private m_ConnectionDB5 As New OleDbConnection("")
    Private m_commandDB5 As New OleDbCommand("", m_ConnectionDB5)

    Private m_ConnectionDB1H As New OleDbConnection("")
    Private m_commandDB1H As New OleDbCommand("", m_ConnectionDB1H)
    Private m_ConnectionDB2H As New OleDbConnection("")
    Private m_commandDB2H As New OleDbCommand("", m_ConnectionDB2H)
    Private m_ConnectionDB3H As New OleDbConnection("")
    Private m_commandDB3H As New OleDbCommand("", m_ConnectionDB3H)
    Private m_ConnectionDB4H As New OleDbConnection("")
    Private m_commandDB4H As New OleDbCommand("", m_ConnectionDB4H)
    Private m_ConnectionDB5H As New OleDbConnection("")
    Private m_commandDB5H As New OleDbCommand("", m_ConnectionDB5H)

    ''' <summary>
    ''' Declared without instances, so each adapter is Nothing until assigned.
    ''' </summary>
    Private m_daDataAdapterMainCount As OleDbDataAdapter
    Private m_daDataAdapterMainCount1 As OleDbDataAdapter
    Private m_daDataAdapterMain As OleDbDataAdapter
    Private m_daDataAdapterOnline As OleDbDataAdapter
    Private m_daDataAdapterOnlineCount As OleDbDataAdapter
    Private m_daDataAdapterOnlineCount1 As OleDbDataAdapter
    Private m_daDataAdapterSyncFrom As OleDbDataAdapter
    Private m_daDataAdapterSyncTo As OleDbDataAdapter
    Private m_daDataAdapterW As OleDbDataAdapter
    Private m_daDataAdapterWTick As OleDbDataAdapter

    ''' <summary>
    ''' Created empty at construction, so a fill always targets an existing table.
    ''' </summary>
    Private m_recSelectA As New DataTable
    Private m_recSelectCount As New DataTable
    Private m_recSelectCount1 As New DataTable
    Private m_recSelectMain As New DataTable
    Private m_recSelectOnline As New DataTable
    Private m_recSelectSync As New DataTable
    Private m_recSelectW As New DataTable
    Private m_recSelectSyncACD As New DataTable
    Private m_recSelectX As New DataTable
    Private m_recSelectSyncPOE As New DataTable
    Private m_recSelectSyncJ As New DataTable
    Private m_recSelectSyncP1 As New DataTable
    Private m_recSelectSyncP2 As New DataTable
    Private m_recSelectSyncGarn As New DataTable
    Private m_recSelectSyncDI As New DataTable
    Private m_recSelectSyncCP As New DataTable
    Private m_recSelectSyncD As New DataTable
    Private m_recSelectSyncC As New DataTable
    Private m_recSelectSyncEX As New DataTable
    Private m_recSelectSyncNSL As New DataTable

    Private m_strSQL As String
    Private m_strSQLTick As String
    Private m_lngReturn As Long
    Private m_shoWhichOnline As Short
    Private m_strErrorLine As String
    Private m_strOnlineID As String
    Private m_strWhichRead As String
    Private m_strSQLSyncCount As String
    Private m_strRecord As String

    Private m_shoReviewsRemarks As Short
    Private m_shoUseDatabase As Short
    Private m_shoStartTimer As Short

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base Dispose run even if disposing the components throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TimerCallSub = New System.Windows.Forms.Timer(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TimerCheck4ShutDown = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'TimerCallSub
        '
        Me.TimerCallSub.Interval = 1000
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(123, 124)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Label1"
        '
        'TimerCheck4ShutDown
        '
        Me.TimerCheck4ShutDown.Interval = 5000
        '
        'frmSyncRI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(284, 261)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmSyncRI"
        Me.ShowInTaskbar = False
        Me.Text = "frmSyncRI"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Private Sub DranoRenRI_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' Load runs before Shown, so this timestamp is set before either timer starts.
        p_dteSyncRI = Now

    End Sub

    Private Sub DranoRenRI_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        ' The form is designed minimized and out of the taskbar. Only a value of exactly 1
        ' restores it to a normal, taskbar-visible window; any other value hides it.
        If p_shoShowBrisanix = 1 Then
            Me.Show()
            Me.ShowInTaskbar = True
            Me.WindowState = FormWindowState.Normal
            Me.Show()
        Else
            Me.Hide()
        End If

        TimerCheck4ShutDown.Enabled = True
        TimerCallSub.Enabled = True

    End Sub

    Private Sub TimerCallSub_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerCallSub.Tick

        Dim a_threadThread As Thread

        ' Turned off first so that a later tick cannot launch a second SyncRI thread at the same
        ' time. Nothing here turns it back on.
        TimerCallSub.Enabled = False

        ' SyncRI runs off the UI thread, so the form stays responsive. IsBackground is left at its
        ' default of False, so this thread keeps the process alive until SyncRI returns.
        a_threadThread = New Thread(AddressOf SyncRI)
        a_threadThread.Start()
    End Sub

End Class
