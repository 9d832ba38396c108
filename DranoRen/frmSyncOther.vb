' Runs a background sync loop for one company's records from a minimized form, which stays hidden
' unless a global flag asks for it to be shown. On Shown, TimerCallSub is started; each tick stops
' the timer, runs CheckSyncs, then either restarts it or raises the close flags and starts
' TimerClose. CheckSyncs reads SyncIDTable to pick up the current sync id and relog request. Then,
' for each of six online-id slots that is set, it repeatedly tags batches of up to seven rows in
' DranoRenDeleteA and DranoRenWipe with that id and hands them to helper routines. State is shared
' through p_ globals, and the GetConnection routines retry an open up to three times.
Imports System.Data.OleDb
Imports System.Drawing.Bitmap
Imports System.Drawing.Imaging

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSyncOther
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents TimerCallSub As System.Windows.Forms.Timer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TimerClose As Timer
    Friend WithEvents Label2 As Label

    ''' <summary>
    ''' Built from p_strOnlinePath when the form is constructed; GetConnection assigns the path
    ''' again before each reopen, so a changed global path takes effect after the connection closes.
    ''' </summary>
    Private m_Connection As New OleDbConnection(p_strOnlinePath)
    Private m_command As New OleDbCommand("", m_Connection)

    ''' <summary>
    ''' Created with an empty connection string. These connections cannot open until a GetConnection
    ''' routine assigns a real path, as GetConnectionDB1 does for DB1.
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

    Private m_daDataAdapter As OleDbDataAdapter
    Private m_daDataAdapterA As OleDbDataAdapter
    Private m_daDataAdapterADoc As OleDbDataAdapter
    Private m_daDataAdapterCount As OleDbDataAdapter
    Private m_daDataAdapterCount1 As OleDbDataAdapter
    Private m_daDataAdapterDoc As OleDbDataAdapter
    Private m_daDataAdapterMain As OleDbDataAdapter
    Private m_daDataAdapterOnline As OleDbDataAdapter
    Private m_daDataAdapterSyncFrom As OleDbDataAdapter
    Private m_daDataAdapterSyncTo As OleDbDataAdapter
    Private m_daDataAdapterW As OleDbDataAdapter
    Private m_daDataAdapterWTick As OleDbDataAdapter
    Private m_daDataAdapterSyncCount As OleDbDataAdapter

    Private m_recSelect1 As New DataTable
    Private m_recSelectA As New DataTable
    Private m_recSelectADoc As New DataTable
    Private m_recSelectCA As New DataTable
    Private m_recSelectCount As New DataTable
    Private m_recSelectCount1 As New DataTable
    Private m_recSelectDA As New DataTable
    Private m_recSelectDCD As New DataTable
    Private m_recSelectDoc As New DataTable
    Private m_recSelectLA As New DataTable
    Private m_recSelectLID As New DataTable
    Private m_recSelectMA As New DataTable
    Private m_recSelectMain As New DataTable
    Private m_recSelectMCD As New DataTable
    Private m_recSelectOnline As New DataTable
    Private m_recSelectSingle As New DataTable
    Private m_recSelectSync As New DataTable
    Private m_recSelectW As New DataTable
    Private m_recSelectSyncACD As New DataTable
    Private m_recSelectSyncID As New DataTable
    Private m_recSelectSyncLA As New DataTable
    Private m_recSelectSyncMA As New DataTable
    Private m_recSelectSyncMCD As New DataTable
    Private m_recSelectSyncWipe As New DataTable

    Private m_recSelectX As New DataTable
    Private m_recSelectSyncCount As New DataTable
    Private m_recSelectCheck As New DataTable

    Private m_strSQL As String
    Private m_strSQLTick As String
    Private m_strWhichType As String
    ''' <summary>
    ''' Step counter used only as the number prefix of p_strStatus; CheckSyncs resets it to 1 and
    ''' adds one before each table step.
    ''' </summary>
    Private m_shoWhichCount As Short
    Private m_strWhichSync As String
    ''' <summary>
    ''' Reset to 0 before each write in CheckSyncs and read right after it, so only the write call
    ''' can make it positive and start processing a batch.
    ''' </summary>
    Private m_lngReturn As Long
    ''' <summary>
    ''' Loop control for the batch loops in CheckSyncs. It is cleared at the start of every pass, so
    ''' a nonzero value at the end means some helper called during that pass asked for another pass.
    ''' </summary>
    Private m_shoReDo As Short
    Private m_shoDataBase As Short
    Private m_shoWhichOnline As Short
    ''' <summary>
    ''' Receives the current source line number at key points in CheckSyncs.
    ''' </summary>
    Private m_strErrorLine As String
    Private m_strOnlineID As String
    Private m_strWhichRead As String
    Private m_shoUseSyncCount As Short
    Private m_strSQLSyncCount As String
    Private m_strRecord As String
    ''' <summary>
    ''' Starts as the global sync id at construction; CheckSyncs replaces it whenever SyncIDTable
    ''' holds a different non-empty value.
    ''' </summary>
    Private m_strSyncID As String = p_strSyncID
    Private m_lngReturn1 As Short
    Private m_shoReviewsRemarks As Short
    Private m_shoUseDatabase As Short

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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.TimerCallSub = New System.Windows.Forms.Timer(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TimerClose = New System.Windows.Forms.Timer(Me.components)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'TimerCallSub
        '
        Me.TimerCallSub.Interval = 1000
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(129, 101)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Label1"
        '
        'TimerClose
        '
        Me.TimerClose.Interval = 2000
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(129, 141)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Label2"
        '
        'frmSyncOther
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(297, 215)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmSyncOther"
        Me.ShowIcon = False
        Me.Text = "frmSyncOther"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Private Sub DranoRenOther_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Stamps the start time; CheckSyncs refreshes this same global on every pass and step, so
        ' it keeps the time this form last did work.
        p_dteSyncOther = Now()
    End Sub
    Private Sub DranoRen_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' A value of 1 brings the designer-minimized form up as a normal taskbar window; any other
        ' value keeps it hidden while the timer still runs.
        If p_shoShowBrisanix = 1 Then
            Me.Show()
            Me.ShowInTaskbar = True
            Me.WindowState = FormWindowState.Normal
            Me.Show()
        Else
            Me.Hide()
        End If
        TimerCallSub.Enabled = True
    End Sub
    Private Sub TimerCallSub_Tick(sender As Object, e As EventArgs) Handles TimerCallSub.Tick
        ' Stopped first so that a further tick cannot start a second CheckSyncs while this one is
        ' running, since CheckSyncs pumps messages with Application.DoEvents.
        TimerCallSub.Enabled = False
        CheckSyncs()
        ' A deliberate close only starts TimerClose and sets none of the other close flags.
        If p_shoDeliberateCloseSyncOther = 1 Then
            TimerClose.Enabled = True
        Else
            ' Any of these conditions shuts everything down. It raises the close flags for the
            ' other sync forms and date checks as well as this one, then starts the 2000 ms close
            ' timer.
            If p_shoNeedRestart = 1 Or p_shoReLog = 1 Or p_shoInternetDown = 1 Or
            p_shoCloseSyncOther = 1 Or p_shoNormalClose = 1 Then

                p_shoCloseSyncRI = 1
                p_shoCloseSyncRI2 = 1
                p_shoCloseSyncRIH = 1
                p_shoCloseSyncOther = 1
                p_shoCloseDateCheckRI = 1
                p_shoCloseDateCheckID = 1
                p_shoCloseDateCheckA = 1
                TimerClose.Enabled = True

            Else
                ' Restarting here means the next pass begins 1000 ms after this one finishes, not
                ' on a fixed schedule.
                TimerCallSub.Enabled = True

            End If
        End If
    End Sub
    Private Sub CheckSyncs()

        Dim W As String
        Dim X As Long
        Dim DataArrayDelete(12) As String
        Dim DataArrayWipe(10) As String

        ' Starts at 1 and is raised before each step, so status numbers begin at 2. Slot 1 shows 2
        ' and 3, and the next active slot shows 4 and 5.
        m_shoWhichCount = 1

        ' Once a close is requested, the SyncIDTable read is skipped, and so is every table step
        ' below.
        If p_shoCloseSyncOther = 0 Then
            p_dteSyncOther = Now()
            Label1.Text = p_dteSyncOther
            Application.DoEvents()
            ' Shows the current source line number as a progress marker; without debug symbols
            ' GetFileLineNumber returns 0.
            Label2.Text = (New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
            m_strSQLTick = "SELECT SyncID, ReLog FROM SyncIDTable;"
            ReadWTick()
            ' With no rows, the relog flag and sync id are left unchanged.
            If m_recSelectW.Rows.Count > 0 Then
                W = Trim$(m_recSelectW.Rows(0)("ReLog").ToString)
                ' Case-insensitive text match, so "TRUE" or "true" also count. The flag is only
                ' ever set here, and TimerCallSub_Tick treats it as a reason to close.
                If UCase(W) = UCase("True") Then
                    p_shoReLog = 1
                End If
                W = Trim$(m_recSelectW.Rows(0)("SyncID").ToString)
                ' An empty sync id ends the run at once. Exit Sub skips all slots, and the tick
                ' handler then sees p_shoNormalClose and raises the close flags.
                If W = "" Then
                    p_shoNormalClose = 1
                    Me.Close()
                    Exit Sub
                End If
                If W <> m_strSyncID Then
                    m_strSyncID = W
                End If
                Label2.Text = (New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
            End If
        End If

        ' Slots 1 to 5 each target a single online database. Slot 6 works against the main
        ' connection and covers rows for every online id at once.
        For X = 1 To 6

            Label2.Text = (New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
            m_shoWhichOnline = X

            ' String comparison, so any non-empty id passes. Slots with an empty id are skipped
            ' entirely, including their status counting.
            If p_strOnlineID(X) > "" Then
                ' Loop to once for Each Online Database
                p_strSyncOther = Trim(X)
                Label2.Text = (New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())

                If p_shoCloseSyncOther = 0 Then
                    Label2.Text = (New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                    p_dteSyncOther = Now()
                    Label2.Text = (New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                    Label2.Text = (New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                    m_strErrorLine = (New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())

                    Label2.Text = (New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                    m_shoWhichCount = m_shoWhichCount + 1
                    ' Each pass claims up to seven rows. It selects rows that are untagged, or
                    ' already tagged with this sync id, so a batch left unfinished by an earlier
                    ' pass of the same id is claimed again. Rows tagged with another id are left
                    ' alone. Quotes in every value are doubled for SQL. TagTime is UTC converted
                    ' to text in the current culture's format.
                    Do
                        m_lngReturn = 0
                        m_shoReDo = 0
                        m_strWhichSync = "DranoRenDeleteA"
                        m_strSQLTick = "UPDATE " & m_strWhichSync & " SET Tagged = '" & Replace(m_strSyncID, "'", "''") & "'"
                        m_strSQLTick = m_strSQLTick & ", TagTime = '" & Now.ToUniversalTime & "'"
                        m_strSQLTick = m_strSQLTick & " WHERE AutoNumber IN (SELECT TOP 7 AutoNumber FROM " & m_strWhichSync
                        m_strSQLTick = m_strSQLTick & " WHERE (Tagged = '' OR Tagged IS NULL OR Tagged = '" & Replace(m_strSyncID, "'", "''") & "')"
                        ' Slot 6 accepts any non-empty OnlineID, and rows for this company or with
                        ' no WhoFor. Slots 1 to 5 need an exact OnlineID and WhoFor match. For an
                        ' id ABC the filter ends in OnlineID = 'ABC' AND WhoFor = the company id.
                        If X = 6 Then
                            m_strSQLTick = m_strSQLTick & " AND OnlineID > ''"
                            m_strSQLTick = m_strSQLTick & " AND (WhoFor = '" & Replace(p_strCompanyID, "'", "''") & "'"
                            m_strSQLTick = m_strSQLTick & " OR (WhoFor = '' OR WhoFor IS NULL)));"
                        Else
                            m_strSQLTick = m_strSQLTick & " AND OnlineID = '" & Replace(p_strOnlineID(X), "'", "''") & "'"
                            m_strSQLTick = m_strSQLTick & " AND WhoFor = '" & Replace(p_strCompanyID, "'", "''") & "');"
                        End If
                        m_strErrorLine = (New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                        m_strSQL = m_strSQLTick
                        ' The same slot test picks the target. Slot 6 writes through WriteMain and
                        ' the others through WriteOnline, matching the filter built above.
                        If X = 6 Then
                            WriteMain()
                        Else
                            WriteOnline()
                        End If
                        Label2.Text = (New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                        p_strRecordStatusDown = ""
                        p_strRecordStatusUp = ""
                        p_strStatus = Trim(m_shoWhichCount) & ": Checking / Deleted Account Numbers"
                        m_strWhichType = "A"
                        p_strLabel1 = m_strWhichSync
                        p_strLabel5 = "Tick Event: " & m_strWhichSync & " Return: " & m_lngReturn & "   X = " & X
                        ' Nothing more runs when the write reports zero. The extra call runs only
                        ' when the return exceeds seven, the batch size in the subquery.
                        If m_lngReturn > 0 Then
                            If X = 6 Then
                                If m_lngReturn > 7 Then Only10Main()
                            Else
                                If m_lngReturn > 7 Then LO10Online()
                            End If
                            ' DranoRenDeleteA is skipped if the call above set m_shoReDo, and the
                            ' loop then makes another pass.
                            If m_shoReDo = 0 Then
                                DranoRenDeleteA()
                            End If
                        End If
                    Loop Until m_shoReDo = 0
                End If

                Label2.Text = (New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                If p_shoCloseSyncOther = 0 Then
                    p_dteSyncOther = Now()
                    Application.DoEvents()
                    m_strErrorLine = (New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                    m_shoWhichCount = m_shoWhichCount + 1
                    ' Same claim-and-process loop as the DeleteA step, here against DranoRenWipe
                    ' with the same slot filters.
                    Do
                        m_lngReturn = 0
                        m_shoReDo = 0
                        m_strWhichSync = "DranoRenWipe"
                        m_strSQLTick = "UPDATE " & m_strWhichSync & " SET Tagged = '" & Replace(m_strSyncID, "'", "''") & "'"
                        m_strSQLTick = m_strSQLTick & ", TagTime = '" & Now.ToUniversalTime & "'"
                        m_strSQLTick = m_strSQLTick & " WHERE AutoNumber IN (SELECT TOP 7 AutoNumber FROM " & m_strWhichSync
                        m_strSQLTick = m_strSQLTick & " WHERE (Tagged = '' OR Tagged IS NULL OR Tagged = '" & Replace(m_strSyncID, "'", "''") & "')"
                        If X = 6 Then
                            m_strSQLTick = m_strSQLTick & " AND OnlineID > ''"
                            m_strSQLTick = m_strSQLTick & " AND (WhoFor = '" & Replace(p_strCompanyID, "'", "''") & "'"
                            m_strSQLTick = m_strSQLTick & " OR (WhoFor = '' OR WhoFor IS NULL)));"
                        Else
                            m_strSQLTick = m_strSQLTick & " AND OnlineID = '" & Replace(p_strOnlineID(X), "'", "''") & "'"
                            m_strSQLTick = m_strSQLTick & " AND WhoFor = '" & Replace(p_strCompanyID, "'", "''") & "');"
                        End If
                        m_strErrorLine = (New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                        m_strSQL = m_strSQLTick
                        If X = 6 Then
                            WriteMain()
                        Else
                            WriteOnline()
                        End If
                        Label2.Text = (New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber())
                        p_strRecordStatusDown = ""
                        p_strRecordStatusUp = ""
                        p_strStatus = Trim(m_shoWhichCount) & ": Checking for Changed Preferences"
                        m_strWhichType = "O"
                        p_strLabel1 = m_strWhichSync
                        p_strLabel5 = "Tick Event: " & m_strWhichSync & " Return: " & m_lngReturn & "   X = " & X
                        ' Unlike the DeleteA step, SyncWipe runs even if the call above set
                        ' m_shoReDo, and the loop still repeats in that case.
                        If m_lngReturn > 0 Then
                            If X = 6 Then
                                If m_lngReturn > 7 Then Only10Main()
                            Else
                                If m_lngReturn > 7 Then LO10Online()
                            End If
                            SyncWipe()
                        End If
                    Loop Until m_shoReDo = 0

                End If

            End If
        Next

        ' Cleared after all slots so that no slot number stays set between passes.
        m_shoWhichOnline = 0


    End Sub
    Private Sub GetConnection()
        ' The flag is global and is not cleared in this form. After three failed opens here or in
        ' GetConnectionDB1, later calls return without trying.
        If p_shoNoConnection = 1 Then Exit Sub
        ' Main
        If m_Connection.State = ConnectionState.Broken Then
            ' A broken connection is closed first so that the Closed test below reopens it.
            m_Connection.Close()
        End If
        If m_Connection.State = ConnectionState.Closed Then
            m_Connection.ConnectionString = p_strOnlinePath
            Try
                m_Connection.Open()
            Catch ex As Exception
                ' Up to three open attempts, with a p_shoTimer millisecond sleep before each
                ' retry. The sleeps block the form's thread.
                Threading.Thread.Sleep(p_shoTimer)
                Try
                    m_Connection.Open()
                Catch ex1 As Exception
                    Threading.Thread.Sleep(p_shoTimer)
                    Try
                        m_Connection.Open()
                    Catch ex2 As Exception
                        ' The message box appears only when p_shoInternetDown first changes to 1.
                        ' Once set, that flag also makes TimerCallSub_Tick close every sync form.
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - Unable to connect to Main database!", vbCritical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try
        End If
    End Sub
    Private Sub GetConnectionDB1()
        ' Same retry pattern as GetConnection, using p_strOnlinePathDB1 and the DB1 connection. It
        ' shares the p_shoNoConnection and p_shoInternetDown flags, so a failure here also stops
        ' main connection attempts.
        If p_shoNoConnection = 1 Then Exit Sub

        ' DB1
        If m_ConnectionDB1.State = ConnectionState.Broken Then
            m_ConnectionDB1.Close()
        End If
        If m_ConnectionDB1.State = ConnectionState.Closed Then
            m_ConnectionDB1.ConnectionString = p_strOnlinePathDB1
            Try
                m_ConnectionDB1.Open()
            Catch ex As Exception
                Threading.Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB1.Open()
                Catch ex1 As Exception
                    Threading.Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB1.Open()
                    Catch ex2 As Exception
                        ' The message is shown only if GetConnection has not already reported the
                        ' outage.
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmSyncOther - Unable to connect to DB1 database!", vbCritical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try
        End If
    End Sub
End Class
