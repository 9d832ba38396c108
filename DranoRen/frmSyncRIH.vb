' Runs a hidden, minimized form that repeatedly claims batches of queued rows and hands them to
' sync routines. When the form is shown, it hides itself and starts two timers. Each TimerCallSub
' tick runs CheckSyncs once. CheckSyncs reads the control row for the current sync ID and relog
' request. It then walks six online slots, tagging up to 7 rows for each active slot before
' calling the write and sync routines. The tick then either rearms itself or raises every shared
' close flag. The GetConnection routines open the main database and its five numbered databases,
' each with three attempts. They share one no-connection flag, so a failure on any one of them
' blocks the rest.
Imports System.Data.OleDb
Imports System.Threading

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmSyncRIH
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts with p_strOnlinePath, but GetConnection assigns the path again on every reopen, so a
    ''' changed global takes effect the next time the connection is closed.
    ''' </summary>
    Dim m_Connection As New OleDbConnection(p_strOnlinePath)
    Dim m_command As New OleDb.OleDbCommand("", m_Connection)

    Dim m_ConnectionH As New OleDbConnection("")
    Dim m_commandH As New OleDb.OleDbCommand("", m_ConnectionH)

    Dim m_ConnectionW As New OleDbConnection("")
    Dim m_commandW As New OleDb.OleDbCommand("", m_ConnectionW)

    ''' <summary>
    ''' The numbered connections start with empty strings and receive their paths only inside their
    ''' matching GetConnectionDBn routine.
    ''' </summary>
    Dim m_ConnectionDB1 As New OleDbConnection("")
    Dim m_commandDB1 As New OleDb.OleDbCommand("", m_ConnectionDB1)

    Dim m_ConnectionDB2 As New OleDbConnection("")
    Dim m_commandDB2 As New OleDb.OleDbCommand("", m_ConnectionDB2)

    Dim m_ConnectionDB3 As New OleDbConnection("")
    Dim m_commandDB3 As New OleDb.OleDbCommand("", m_ConnectionDB3)

    Dim m_ConnectionDB4 As New OleDbConnection("")
    Dim m_commandDB4 As New OleDb.OleDbCommand("", m_ConnectionDB4)

    Dim m_ConnectionDB5 As New OleDbConnection("")
    Dim m_commandDB5 As New OleDb.OleDbCommand("", m_ConnectionDB5)

    Dim m_ConnectionDB1H As New OleDbConnection("")
    Dim m_commandDB1H As New OleDb.OleDbCommand("", m_ConnectionDB1H)

    Dim m_ConnectionDB2H As New OleDbConnection("")
    Dim m_commandDB2H As New OleDb.OleDbCommand("", m_ConnectionDB2H)

    Dim m_ConnectionDB3H As New OleDbConnection("")
    Dim m_commandDB3H As New OleDb.OleDbCommand("", m_ConnectionDB3H)

    Dim m_ConnectionDB4H As New OleDbConnection("")
    Dim m_commandDB4H As New OleDb.OleDbCommand("", m_ConnectionDB4H)

    Dim m_ConnectionDB5H As New OleDbConnection("")
    Dim m_commandDB5H As New OleDb.OleDbCommand("", m_ConnectionDB5H)

    Dim m_daDataAdapter As OleDb.OleDbDataAdapter
    Dim m_daDataAdapterA As OleDb.OleDbDataAdapter
    Dim m_daDataAdapterADoc As OleDb.OleDbDataAdapter
    Dim m_daDataAdapterMainCount As OleDb.OleDbDataAdapter
    Dim m_daDataAdapterMainCount1 As OleDb.OleDbDataAdapter
    Dim m_daDataAdapterDoc As OleDb.OleDbDataAdapter
    Dim m_daDataAdapterMain As OleDb.OleDbDataAdapter
    Dim m_daDataAdapterOnline As OleDb.OleDbDataAdapter
    Dim m_daDataAdapterOnlineCount As OleDb.OleDbDataAdapter
    Dim m_daDataAdapterOnlineCount1 As OleDb.OleDbDataAdapter
    Dim m_daDataAdapterSyncFrom As OleDb.OleDbDataAdapter
    Dim m_daDataAdapterSyncTo As OleDb.OleDbDataAdapter
    Dim m_daDataAdapterW As OleDb.OleDbDataAdapter
    Dim m_daDataAdapterWTick As OleDb.OleDbDataAdapter
    Dim m_daDataAdapterSyncCount As OleDb.OleDbDataAdapter

    Dim m_recSelect1 As New DataTable
    Dim m_recSelectA As New DataTable
    Dim m_recSelectADoc As New DataTable
    Dim m_recSelectCA As New DataTable
    Dim m_recSelectCount As New DataTable
    Dim m_recSelectCount1 As New DataTable
    Dim m_recSelectDA As New DataTable
    Dim m_recSelectDCD As New DataTable
    Dim m_recSelectDoc As New DataTable
    Dim m_recSelectLA As New DataTable
    Dim m_recSelectLID As New DataTable
    Dim m_recSelectMA As New DataTable
    Dim m_recSelectMain As New DataTable
    Dim m_recSelectMCD As New DataTable
    Dim m_recSelectOnline As New DataTable
    Dim m_recSelectSingle As New DataTable
    Dim m_recSelectSync As New DataTable
    Dim m_recSelectW As New DataTable
    Dim m_recSelectSyncACD As New DataTable
    Dim m_recSelectSyncID As New DataTable
    Dim m_recSelectSyncLA As New DataTable
    Dim m_recSelectSyncMA As New DataTable
    Dim m_recSelectSyncMCD As New DataTable
    Dim m_recSelectSyncWipe As New DataTable
    Dim m_recSelectX As New DataTable
    Dim m_recSelectSyncCount As New DataTable
    Dim m_recSelectCheck As New DataTable

    Dim m_strSQL As String
    Dim m_strSQLTick As String
    Dim m_strWhichSync As String
    ''' <summary>
    ''' Reset to 1 at the start of each CheckSyncs pass and raised by one for each active slot, so
    ''' it numbers the status text. With slots 1 and 3 active, the prefixes are 2 and 3.
    ''' </summary>
    Dim m_shoWhichCount As Short
    Dim m_lngReturn As Long
    Dim m_shoReDo As Short
    Dim m_shoDataBase As Short
    Dim m_shoWhichOnline As Short
    Dim m_strErrorLine As String
    Dim m_strOnlineID As String
    Dim m_strWhichRead As String
    Dim m_shoUseSyncCount As Short
    Dim m_strSQLSyncCount As String
    Dim m_strRecord As String
    ''' <summary>
    ''' Seeded from the global sync ID and replaced whenever the control row carries a different
    ''' non-empty value, so later tagging statements use the newer ID.
    ''' </summary>
    Dim m_strSyncID As String = p_strSyncID
    Dim m_shoReviewsRemarks As Short
    Dim m_shoUseDatabase As Short

    ''' <summary>
    ''' Set to 1 on each path that ends the tick cycle.
    ''' </summary>
    Dim m_shoStartTimer As Short

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' MyBase.Dispose sits in Finally so the base form is still released if disposing the
        ' component container throws.
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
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
        Me.Label1.Location = New System.Drawing.Point(87, 97)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Label1"
        '
        'TimerCheck4ShutDown
        '
        Me.TimerCheck4ShutDown.Interval = 3000
        '
        'frmSyncRIH
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(212, 206)
        Me.Controls.Add(Me.Label1)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "frmSyncRIH"
        Me.ShowInTaskbar = False
        Me.Text = "frmSyncRIH"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    ''' <summary>
    ''' Fires every 1000 ms while enabled. Each tick runs one CheckSyncs pass.
    ''' </summary>
    Friend WithEvents TimerCallSub As System.Windows.Forms.Timer
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' Enabled alongside TimerCallSub when the form is shown, with a 3000 ms interval.
    ''' </summary>
    Friend WithEvents TimerCheck4ShutDown As System.Windows.Forms.Timer

    Private Sub DranoRenRIH_Load(sender As Object, e As EventArgs) _
    Handles MyBase.Load
        ' Stamps the shared heartbeat time at load. CheckSyncs refreshes it at the start of each
        ' pass and before each active slot.
        p_dteSyncRIH = Now
    End Sub

    Private Sub DranoRenRIH_Shown(sender As Object, e As EventArgs) _
    Handles MyBase.Shown
        ' Hiding here rather than in Load lets the form finish showing before it disappears.
        Me.Hide()

        TimerCheck4ShutDown.Enabled = True
        TimerCallSub.Enabled = True

    End Sub

    Private Sub TimerCallSub_Tick(sender As Object, e As EventArgs) Handles TimerCallSub.Tick

        ' Disabled first because CheckSyncs calls Application.DoEvents, which can deliver another
        ' Tick. Without this, a second pass could start inside the first.
        TimerCallSub.Enabled = False

        CheckSyncs()

        ' Or evaluates all five flags. If any is 1, every sibling close flag is raised and the
        ' timer stays off. Otherwise it is rearmed, so the next pass starts about one second after
        ' this one ends, not on a fixed schedule.
        If p_shoNeedRestart = 1 Or p_shoReLog = 1 Or p_shoInternetDown = 1 Or p_shoCloseSyncRIH = 1 Or p_shoNormalClose = 1 Then
            p_shoCloseSyncRI = 1
            p_shoCloseSyncRI2 = 1
            p_shoCloseSyncRIH = 1
            p_shoCloseSyncOther = 1
            p_shoCloseDateCheckRI = 1
            p_shoCloseDateCheckID = 1
            p_shoCloseDateCheckA = 1
            m_shoStartTimer = 1
            Exit Sub
        Else
            TimerCallSub.Enabled = True
        End If

    End Sub

    Private Sub CheckSyncs()

        Dim strActive As String

        Dim strTableWork(12) As String
        Dim strTableSaaS(10) As String

        m_shoWhichCount = 1

        ' The control row is read only while this form is not being closed. The slot loop below
        ' also checks the same flag, so a closing form does no tagging.
        If p_shoCloseSyncRIH = 0 Then

            p_dteSyncRIH = Now
            Label1.Text = p_dteSyncRIH
            Application.DoEvents()

            m_strSQLTick = "SELECT SyncID, ReLog FROM SyncIDTable;"
            ReadWTick()

            ' With no control row, the ReLog and SyncID checks are skipped and the current sync ID
            ' is kept.
            If m_recSelectW.Rows.Count > 0 Then

                ' The comparison ignores case and surrounding spaces, so "true" or " TRUE " both
                ' request a relog.
                strActive = Trim(m_recSelectW.Rows(0).Item("ReLog").ToString)
                If UCase(strActive) = UCase("True") Then
                    p_shoReLog = 1
                End If

                strActive = Trim(m_recSelectW.Rows(0).Item("SyncID").ToString)
                ' An empty SyncID ends the pass with the normal-close flag set, which makes the
                ' caller raise every close flag.
                If strActive = "" Then
                    p_shoNormalClose = 1
                    m_shoStartTimer = 1
                    Exit Sub
                ElseIf strActive <> m_strSyncID Then
                    m_strSyncID = strActive
                End If

            End If

        End If

        ' Slots 1 to 5 each serve one online ID. Slot 6 is handled differently below and covers
        ' any non-empty online ID.
        For i As Long = 1 To 6

            m_shoWhichOnline = i
            ' VB string comparison treats Nothing as an empty string, so both empty and Nothing
            ' entries skip the slot.
            If p_strOnlineID(i) > "" Then
                ' Trim turns the slot number into text, so slot 3 publishes "3".
                p_strSyncRIH = Trim(i)
                If p_shoCloseSyncRIH = 0 Then
                    p_dteSyncRIH = Now
                    Application.DoEvents()

                    ' Stores the source line number of this statement as text. It is 0 when no
                    ' symbol information is available.
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_shoWhichCount = 1 + m_shoWhichCount

                    Do

                        ' Cleared before each pass, so only values set during this pass decide
                        ' whether a batch is followed up and whether the loop repeats.
                        m_lngReturn = 0
                        m_shoReDo = 0
                        m_strWhichSync = "DranoRenRIH"

                        ' Single quotes in the sync ID are doubled to keep the literal intact:
                        ' AB'C becomes AB''C. The TagTime value is the UTC time converted to text
                        ' in the current culture's date format.
                        m_strSQLTick = "UPDATE " & m_strWhichSync & " SET Tagged = '" & Replace(m_strSyncID, "'", "''") & "'"
                        m_strSQLTick = m_strSQLTick & ", TagTime = '" & Now.ToUniversalTime() & "'"
                        ' The subquery picks at most 7 rows that are untagged or already tagged
                        ' with this same sync ID. Rows claimed by an earlier pass under the same
                        ' ID are therefore picked up again, not left behind.
                        m_strSQLTick = m_strSQLTick & " WHERE AutoNumber IN (SELECT TOP 7 AutoNumber FROM " & m_strWhichSync
                        m_strSQLTick = m_strSQLTick & " WHERE (Tagged = '' OR Tagged IS NULL OR Tagged = '" & Replace(m_strSyncID, "'", "''") & "')"

                        ' Slot 6 accepts any non-empty OnlineID addressed to this company or to no
                        ' one. Its trailing ")))" closes the WhoFor group, the AND group and the
                        ' IN subquery.
                        If i = 6 Then
                            m_strSQLTick = m_strSQLTick & " AND OnlineID > ''"
                            m_strSQLTick = m_strSQLTick & " AND (WhoFor = '" & Replace(p_strCompanyID, "'", "''") & "' OR (WhoFor = '' OR WhoFor IS NULL)));"
                        Else
                            ' Slots 1 to 5 match exactly one OnlineID and only rows addressed to
                            ' this company.
                            m_strSQLTick = m_strSQLTick & " AND OnlineID = '" & Replace(p_strOnlineID(i), "'", "''") & "'"
                            m_strSQLTick = m_strSQLTick & " AND WhoFor = '" & Replace(p_strCompanyID, "'", "''") & "');"
                        End If

                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        ' WriteMain and WriteOnline take no arguments, so the statement reaches
                        ' them only through these shared fields.
                        m_strSQL = m_strSQLTick

                        If i = 6 Then
                            ' Slot 6 writes through WriteMain. The other slots write through
                            ' WriteOnline.
                            WriteMain()
                        Else
                            WriteOnline()
                        End If

                        ' These shared status strings are cleared and reset before DoEvents so any
                        ' display refreshed during that call shows the current slot.
                        p_strRecordStatusDown = ""
                        p_strRecordStatusUp = ""
                        p_strStatus = Trim(m_shoWhichCount) & ": Checking / Updated Accounts"
                        p_strLabel1 = m_strWhichSync
                        p_strLabel5 = "Tick Event: " & m_strWhichSync
                        Application.DoEvents()

                        ' A return of 0 skips both the follow-up and SyncRI for this slot. A
                        ' return above 7, the TOP limit used in the tagging statement, triggers
                        ' the slot's follow-up routine first.
                        If m_lngReturn > 0 Then

                            If i = 6 Then
                                If m_lngReturn > 7 Then
                                    Only10Main()
                                End If
                            Else
                                If m_lngReturn > 7 Then
                                    LO10Online()
                                End If
                            End If

                            ' SyncRI runs only if m_shoReDo is still 0 after the follow-up
                            ' routine.
                            If m_shoReDo = 0 Then

                                SyncRI()

                            End If

                        End If

                    Loop While m_shoReDo <> 0

                End If
            End If

        Next i

        ' Cleared after the loop so no slot number remains current between passes.
        m_shoWhichOnline = 0

    End Sub

    Private Sub GetConnection()

        ' Once any connection routine has failed three times, every connection routine returns
        ' immediately for as long as the flag stays 1.
        If p_shoNoConnection = 1 Then Exit Sub

        ' A Broken connection is closed first so the Closed branch below can reopen it.
        ' Connections that are open or still connecting are left untouched.
        If m_Connection.State = ConnectionState.Broken Then
            m_Connection.Close()
        End If

        If m_Connection.State = ConnectionState.Closed Then

            m_Connection.ConnectionString = p_strOnlinePath

            ' Three attempts are made, with a pause of p_shoTimer milliseconds between them. With
            ' p_shoTimer at 500, the waits add 1 s on top of the time each failed open takes.
            Try
                m_Connection.Open()
            Catch ex As Exception
                Thread.Sleep(p_shoTimer)
                Try
                    m_Connection.Open()
                Catch ex2 As Exception
                    Thread.Sleep(p_shoTimer)
                    Try
                        m_Connection.Open()
                    Catch ex3 As Exception
                        ' The message box appears only on the first failure across all these
                        ' routines, because the internet-down flag is shared and set here.
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmSyncRIH - Unable to connect to Main database!", vbOKOnly + vbCritical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Same three-attempt pattern as GetConnection, applied to the first numbered database with its
    ''' own path global.
    ''' </summary>
    Private Sub GetConnectionDB1()

        If p_shoNoConnection = 1 Then Exit Sub

        If m_ConnectionDB1.State = ConnectionState.Broken Then
            m_ConnectionDB1.Close()
        End If

        If m_ConnectionDB1.State = ConnectionState.Closed Then

            m_ConnectionDB1.ConnectionString = p_strOnlinePathDB1

            Try
                m_ConnectionDB1.Open()
            Catch ex As Exception
                Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB1.Open()
                Catch ex2 As Exception
                    Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB1.Open()
                    Catch ex3 As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmSyncRIH - Unable to connect to DB1 database!", vbOKOnly + vbCritical)
                        End If
                        ' Setting the shared flag here also makes GetConnection and the other
                        ' numbered routines return at once.
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Same pattern for the second numbered database. It returns immediately if any earlier routine
    ''' has already given up.
    ''' </summary>
    Private Sub GetConnectionDB2()

        If p_shoNoConnection = 1 Then Exit Sub

        If m_ConnectionDB2.State = ConnectionState.Broken Then
            m_ConnectionDB2.Close()
        End If

        If m_ConnectionDB2.State = ConnectionState.Closed Then

            m_ConnectionDB2.ConnectionString = p_strOnlinePathDB2

            Try
                m_ConnectionDB2.Open()
            Catch ex As Exception
                Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB2.Open()
                Catch ex2 As Exception
                    Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB2.Open()
                    Catch ex3 As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmSyncRIH - Unable to connect to DB2 database!", vbOKOnly + vbCritical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Same pattern for the third numbered database. Its path is read from the global each time the
    ''' connection is reopened.
    ''' </summary>
    Private Sub GetConnectionDB3()

        If p_shoNoConnection = 1 Then Exit Sub

        If m_ConnectionDB3.State = ConnectionState.Broken Then
            m_ConnectionDB3.Close()
        End If

        If m_ConnectionDB3.State = ConnectionState.Closed Then

            m_ConnectionDB3.ConnectionString = p_strOnlinePathDB3

            Try
                m_ConnectionDB3.Open()
            Catch ex As Exception
                Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB3.Open()
                Catch ex2 As Exception
                    Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB3.Open()
                    Catch ex3 As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmSyncRIH - Unable to connect to DB3 database!", vbOKOnly + vbCritical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Same pattern for the fourth numbered database. A Broken connection is closed before the
    ''' reopen attempts.
    ''' </summary>
    Private Sub GetConnectionDB4()

        If p_shoNoConnection = 1 Then Exit Sub

        If m_ConnectionDB4.State = ConnectionState.Broken Then
            m_ConnectionDB4.Close()
        End If

        If m_ConnectionDB4.State = ConnectionState.Closed Then

            m_ConnectionDB4.ConnectionString = p_strOnlinePathDB4

            Try
                m_ConnectionDB4.Open()
            Catch ex As Exception
                Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB4.Open()
                Catch ex2 As Exception
                    Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB4.Open()
                    Catch ex3 As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmSyncRIH - Unable to connect to DB4 database!", vbOKOnly + vbCritical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Same pattern for the fifth numbered database. Failure raises the shared flags, as in the
    ''' other routines.
    ''' </summary>
    Private Sub GetConnectionDB5()

        If p_shoNoConnection = 1 Then Exit Sub

        If m_ConnectionDB5.State = ConnectionState.Broken Then
            m_ConnectionDB5.Close()
        End If

        If m_ConnectionDB5.State = ConnectionState.Closed Then

            m_ConnectionDB5.ConnectionString = p_strOnlinePathDB5

            Try
                m_ConnectionDB5.Open()
            Catch ex As Exception
                Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB5.Open()
                Catch ex2 As Exception
                    Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB5.Open()
                    Catch ex3 As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmSyncRIH - Unable to connect to DB5 database!", vbOKOnly + vbCritical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try

        End If

    End Sub

End Class
