' Runs as a hidden, timer-driven sync worker. On each TimerCallSub tick, CheckSyncs reads
' SyncIDTable to pick up a re-log request or a new sync ID, then walks six online slots. For each
' filled slot it tags up to seven DranoRenRI2 rows with the sync ID and passes control to
' WriteMain/WriteOnline, then Only10Main/LO10Online and SyncRI. The methods share state through
' the p_ flags, the SQL text fields and m_lngReturn/m_shoReDo. The GetConnection routines open
' their connections with three attempts, and a final failure sets p_shoNoConnection, which makes
' every later GetConnection call return at once.
Imports System.Data.OleDb

Partial Public Class frmSyncRI2
    ''' <summary>
    ''' Only this connection gets a real connection string when the form is built, from
    ''' p_strOnlinePath. The others start empty, and their GetConnection routine assigns the string
    ''' just before opening them.
    ''' </summary>
    Dim m_Connection As New OleDb.OleDbConnection(p_strOnlinePath)
    Dim m_command As New OleDbCommand("", m_Connection)
    Dim m_ConnectionH As New OleDb.OleDbConnection("")
    Dim m_commandH As New OleDbCommand("", m_ConnectionH)
    Dim m_ConnectionW As New OleDb.OleDbConnection("")
    Dim m_commandW As New OleDbCommand("", m_ConnectionW)
    Dim m_ConnectionDB1 As New OleDb.OleDbConnection("")
    Dim m_commandDB1 As New OleDbCommand("", m_ConnectionDB1)
    Dim m_ConnectionDB2 As New OleDb.OleDbConnection("")
    Dim m_commandDB2 As New OleDbCommand("", m_ConnectionDB2)
    Dim m_ConnectionDB3 As New OleDb.OleDbConnection("")
    Dim m_commandDB3 As New OleDbCommand("", m_ConnectionDB3)
    Dim m_ConnectionDB4 As New OleDb.OleDbConnection("")
    Dim m_commandDB4 As New OleDbCommand("", m_ConnectionDB4)
    Dim m_ConnectionDB5 As New OleDb.OleDbConnection("")
    Dim m_commandDB5 As New OleDbCommand("", m_ConnectionDB5)
    Dim m_ConnectionDB1H As New OleDb.OleDbConnection("")
    Dim m_commandDB1H As New OleDbCommand("", m_ConnectionDB1H)
    Dim m_ConnectionDB2H As New OleDb.OleDbConnection("")
    Dim m_commandDB2H As New OleDbCommand("", m_ConnectionDB2H)
    Dim m_ConnectionDB3H As New OleDb.OleDbConnection("")
    Dim m_commandDB3H As New OleDbCommand("", m_ConnectionDB3H)
    Dim m_ConnectionDB4H As New OleDb.OleDbConnection("")
    Dim m_commandDB4H As New OleDbCommand("", m_ConnectionDB4H)
    Dim m_ConnectionDB5H As New OleDb.OleDbConnection("")
    Dim m_commandDB5H As New OleDbCommand("", m_ConnectionDB5H)
    ''' <summary>
    ''' The adapters and tables are form fields rather than locals, so results filled by one method
    ''' stay readable by the methods that run after it.
    ''' </summary>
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
    ''' <summary>
    ''' CheckSyncs builds each statement in m_strSQLTick and copies it into m_strSQL before calling
    ''' WriteMain or WriteOnline, so both hold the same tag UPDATE at that call.
    ''' </summary>
    Dim m_strSQL As String
    Dim m_strSQLTick As String
    Dim m_strWhichSync As String
    ''' <summary>
    ''' Reset to 1 at the start of every CheckSyncs run and raised by one for each filled online
    ''' slot. It prefixes p_strStatus, so the second filled slot shows "3: Checking / Updated
    ''' Accounts".
    ''' </summary>
    Dim m_shoWhichCount As Short
    ''' <summary>
    ''' Set to 0 before every write call and tested afterwards. Any positive value starts the
    ''' follow-up calls, and a value above 7 adds Only10Main or LO10Online.
    ''' </summary>
    Dim m_lngReturn As Long
    ''' <summary>
    ''' Cleared at the top of each pass of the tag loop. A nonzero value blocks SyncRI and makes the
    ''' loop rebuild and rerun the tag UPDATE.
    ''' </summary>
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
    ''' Starts from p_strSyncID but is replaced by the SyncID read from SyncIDTable whenever the two
    ''' differ, so rows are tagged with the latest ID.
    ''' </summary>
    Dim m_strSyncID As String = p_strSyncID
    Dim m_shoReviewsRemarks As Short
    Dim m_shoUseDatabase As Short
    ''' <summary>
    ''' Set to 1 when the tick handler stops re-enabling its timer because a close or restart flag
    ''' was raised.
    ''' </summary>
    Dim m_shoStartTimer As Short

    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Stamps p_dteSyncRI2 at load; CheckSyncs refreshes the same timestamp before each slot, so it
    ''' shows when this worker last did anything.
    ''' </summary>
    Private Sub DranoRenRI2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        p_dteSyncRI2 = Now

    End Sub

    ''' <summary>
    ''' The form is never meant to be seen. Showing it only hides it again and starts both timers,
    ''' so all the work runs from timer ticks.
    ''' </summary>
    Private Sub DranoRenRI2_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        Me.Hide()

        TimerCheck4ShutDown.Enabled = True
        TimerCallSub.Enabled = True

    End Sub

    ''' <summary>
    ''' The timer is switched off before CheckSyncs runs because DoEvents inside it can process
    ''' further ticks. It is turned back on only when no stop flag is set. For example, p_shoReLog =
    ''' 1 raises every close flag and leaves the timer off.
    ''' </summary>
    Private Sub TimerCallSub_Tick(sender As Object, e As EventArgs) Handles TimerCallSub.Tick
        TimerCallSub.Enabled = False
        Call CheckSyncs()

        If p_shoNeedRestart = 1 Or p_shoReLog = 1 Or p_shoInternetDown = 1 Or p_shoCloseSyncRI2 = 1 Or p_shoNormalClose = 1 Then
            p_shoCloseSyncRI = 1
            p_shoCloseSyncRI2 = 1
            p_shoCloseSyncRIH = 1
            p_shoCloseSyncOther = 1
            p_shoCloseDateCheckRI = 1
            p_shoCloseDateCheckID = 1
            p_shoCloseDateCheckA = 1
            m_shoStartTimer = 1
        Else
            TimerCallSub.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' One full pass: check SyncIDTable first, then try to claim and sync rows for each of the six
    ''' slots.
    ''' </summary>
    Private Sub CheckSyncs()
        Dim m_strReLog As String
        Dim m_lngCount As Long
        Dim m_strError() As String = New String(12) {}
        Dim m_strErrorSoFar() As String = New String(10) {}
        '-- Get the next job to check
        '----------------------------
        m_shoWhichCount = 1

        ' SyncIDTable is read only while this worker has not been asked to close.
        If p_shoCloseSyncRI2 = 0 Then
            p_dteSyncRI2 = Now
            Label1.Text = p_dteSyncRI2

            Call Application.DoEvents()

            m_strSQLTick = "SELECT SyncID, ReLog FROM SyncIDTable;"

            Call ReadWTick()

            If m_recSelectW.Rows.Count > 0 Then
                ' Only the first row of SyncIDTable is used. A ReLog value whose text is "True" in
                ' any letter case sets p_shoReLog, which stops the tick timer after this pass.
                m_strReLog = Trim(m_recSelectW.Rows(0).Item("ReLog").ToString)
                If UCase(m_strReLog) = UCase("True") Then
                    p_shoReLog = 1
                End If

                m_strReLog = Trim(m_recSelectW.Rows(0).Item("SyncID").ToString)
                ' An empty SyncID is the signal for a normal shutdown: the form closes and no slot
                ' is processed.
                If m_strReLog = "" Then
                    p_shoNormalClose = 1
                    Me.Close()
                    Exit Sub
                Else
                    If m_strReLog <> m_strSyncID Then
                        m_strSyncID = m_strReLog
                    End If
                End If
            End If

        End If

        ' Slots 1 to 5 each match one specific OnlineID. Slot 6 is a catch-all for any row with a
        ' non-empty OnlineID.
        For m_lngCount = 1 To 6
            m_shoWhichOnline = m_lngCount

            ' Slots whose OnlineID is empty are skipped; a Nothing entry compares equal to "" in
            ' VB string comparison, so it is skipped too.
            If p_strOnlineID(m_lngCount) > "" Then
                ' Publishes the current slot number as text, e.g. slot 3 gives "3".
                p_strSyncRI2 = Trim(m_lngCount)
                If p_shoCloseSyncRI2 = 0 Then       '-- Because the GUI seems to freeze with help open
                    p_dteSyncRI2 = Now
                    Call Application.DoEvents()

                    ' Records the current source line number as text for error reporting; it is 0
                    ' when no debug symbols are present.
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

                    m_shoWhichCount = m_shoWhichCount + 1

                    Do
                        m_lngReturn = 0
                        m_shoReDo = 0
                        m_strWhichSync = "DranoRenRI2"

                        ' The UPDATE claims at most seven rows by writing the sync ID to Tagged
                        ' and the UTC time to TagTime. A row qualifies if it is untagged or
                        ' already carries this sync ID, so a rerun picks up rows this worker
                        ' claimed before.
                        m_strSQLTick = "UPDATE " & m_strWhichSync & " SET Tagged = '" & SqlText(m_strSyncID) & "'"
                        ' The UTC time is turned into text with the current culture's date format
                        ' when it is joined into the SQL.
                        m_strSQLTick = m_strSQLTick & ", TagTime = '" & Now.ToUniversalTime & "'"
                        m_strSQLTick = m_strSQLTick & " WHERE AutoNumber IN (SELECT TOP 7 AutoNumber FROM " & m_strWhichSync
                        m_strSQLTick = m_strSQLTick & " WHERE (Tagged = '' OR Tagged IS NULL OR Tagged = '" & SqlText(m_strSyncID) & "')"

                        ' Slot 6 takes rows for this company and rows with no WhoFor value. Slots
                        ' 1 to 5 need both an exact OnlineID match and this company's WhoFor.
                        If m_lngCount = 6 Then
                            m_strSQLTick = m_strSQLTick & " AND OnlineID > ''"
                            m_strSQLTick = m_strSQLTick & " AND (WhoFor = '" & SqlText(p_strCompanyID) & "' OR (WhoFor = '' OR WhoFor IS NULL)));"
                        Else
                            m_strSQLTick = m_strSQLTick & " AND OnlineID = '" & SqlText(p_strOnlineID(m_lngCount)) & "'"
                            m_strSQLTick = m_strSQLTick & " AND WhoFor = '" & SqlText(p_strCompanyID) & "');"
                        End If

                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

                        m_strSQL = m_strSQLTick

                        ' The same slot-6 versus other-slot split chooses the write routine here
                        ' and the follow-up routine below.
                        If m_lngCount = 6 Then
                            Call WriteMain()
                        Else
                            Call WriteOnline()
                        End If

                        ' Clears both record status strings before each new status message is
                        ' published.
                        p_strRecordStatusDown = ""
                        p_strRecordStatusUp = ""

                        p_strStatus = Trim(CStr(m_shoWhichCount)) & ": Checking / Updated Accounts"
                        p_strLabel1 = m_strWhichSync
                        p_strLabel5 = "Tick Event: " & m_strWhichSync
                        Call Application.DoEvents()

                        ' Example: m_lngReturn = 9 on slot 2 calls LO10Online and then SyncRI if
                        ' m_shoReDo is still 0. A value of 5 goes straight to SyncRI. A value of 0
                        ' skips both calls.
                        If m_lngReturn > 0 Then
                            If m_lngCount = 6 Then
                                If m_lngReturn > 7 Then
                                    Call Only10Main()
                                End If
                            Else
                                If m_lngReturn > 7 Then
                                    Call LO10Online()
                                End If
                            End If

                            ' SyncRI runs only when no redo was asked for. A nonzero m_shoReDo
                            ' instead sends control back to the top of the loop, where the claim
                            ' is rebuilt and rerun.
                            If m_shoReDo = 0 Then
                                Call SyncRI()
                            End If
                        End If
                    Loop While m_shoReDo <> 0
                End If
            End If
        Next

        ' 0 marks that no slot is being processed between passes.
        m_shoWhichOnline = 0

    End Sub
    ''' <summary>
    ''' Doubles single quotes so the value can sit inside a quoted SQL literal, e.g. "a'b" becomes
    ''' "a''b". Nothing becomes "".
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        If value Is Nothing Then
            Return ""
        End If
        Return value.Replace("'", "''")
    End Function
    ''' <summary>
    ''' While p_shoNoConnection is 1 this returns without touching the connection, so one failed
    ''' connect stops all later connection attempts in this class.
    ''' </summary>
    Private Sub GetConnection()
        If p_shoNoConnection = 1 Then
            Exit Sub
        End If

        ' A Broken connection is closed first so that it reaches the Closed state and is reopened
        ' by the block below.
        If m_Connection.State = ConnectionState.Broken Then
            m_Connection.Close()
        End If

        If m_Connection.State = ConnectionState.Closed Then
            ' The connection string is set again from p_strOnlinePath on every reopen, so a
            ' changed path is picked up.
            m_Connection.ConnectionString = p_strOnlinePath
            Try
                m_Connection.Open()
            Catch oExcepp As Exception
                ' There are three open attempts in total, with a sleep of p_shoTimer milliseconds
                ' between them. The sleep blocks the UI thread for that time.
                System.Threading.Thread.Sleep(p_shoTimer)
                Try
                    m_Connection.Open()
                Catch oExcep As Exception
                    System.Threading.Thread.Sleep(p_shoTimer)
                    Try
                        m_Connection.Open()
                    Catch oExcepj As Exception
                        ' The message box appears only when p_shoInternetDown changes from 0 to 1.
                        ' That same flag also stops TimerCallSub from rescheduling.
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - Unable to connect to Main database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Same three-attempt pattern as GetConnection, but for the DB1 connection using
    ''' p_strOnlinePathDB1. It shares the p_shoNoConnection and p_shoInternetDown flags.
    ''' </summary>
    Private Sub GetConnectionDB1()
        If p_shoNoConnection = 1 Then
            Exit Sub
        End If

        ' A Broken connection is closed first so that it reaches the Closed state and is reopened
        ' by the block below.
        If m_ConnectionDB1.State = ConnectionState.Broken Then
            m_ConnectionDB1.Close()
        End If

        If m_ConnectionDB1.State = ConnectionState.Closed Then
            m_ConnectionDB1.ConnectionString = p_strOnlinePathDB1
            Try
                m_ConnectionDB1.Open()
            Catch oExcepp As Exception
                System.Threading.Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB1.Open()
                Catch oExcep As Exception
                    System.Threading.Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB1.Open()
                    Catch oExcepj As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - Unable to connect to DB1 database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Same retry pattern for DB2, using p_strOnlinePathDB2. A failure here also blocks every other
    ''' GetConnection routine through p_shoNoConnection.
    ''' </summary>
    Private Sub GetConnectionDB2()
        If p_shoNoConnection = 1 Then
            Exit Sub
        End If

        If m_ConnectionDB2.State = ConnectionState.Broken Then
            m_ConnectionDB2.Close()
        End If

        If m_ConnectionDB2.State = ConnectionState.Closed Then
            m_ConnectionDB2.ConnectionString = p_strOnlinePathDB2
            Try
                m_ConnectionDB2.Open()
            Catch oExcepp As Exception
                System.Threading.Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB2.Open()
                Catch oExcep As Exception
                    System.Threading.Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB2.Open()
                    Catch oExcepj As Exception
                        ' The message box appears only when p_shoInternetDown changes from 0 to 1.
                        ' That same flag also stops TimerCallSub from rescheduling.
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - Unable to connect to DB2 database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Same retry pattern for DB3, using p_strOnlinePathDB3.
    ''' </summary>
    Private Sub GetConnectionDB3()
        If p_shoNoConnection = 1 Then
            Exit Sub
        End If

        If m_ConnectionDB3.State = ConnectionState.Broken Then
            m_ConnectionDB3.Close()
        End If

        ' Only a Closed connection is reopened. An already open connection is left as it is, so
        ' repeated calls are cheap.
        If m_ConnectionDB3.State = ConnectionState.Closed Then
            m_ConnectionDB3.ConnectionString = p_strOnlinePathDB3
            Try
                m_ConnectionDB3.Open()
            Catch oExcepp As Exception
                System.Threading.Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB3.Open()
                Catch oExcep As Exception
                    System.Threading.Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB3.Open()
                    Catch oExcepj As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - Unable to connect to DB3 database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Same retry pattern for DB4, using p_strOnlinePathDB4.
    ''' </summary>
    Private Sub GetConnectionDB4()
        If p_shoNoConnection = 1 Then
            Exit Sub
        End If

        If m_ConnectionDB4.State = ConnectionState.Broken Then
            m_ConnectionDB4.Close()
        End If

        If m_ConnectionDB4.State = ConnectionState.Closed Then
            m_ConnectionDB4.ConnectionString = p_strOnlinePathDB4
            Try
                m_ConnectionDB4.Open()
            Catch oExcepp As Exception
                ' After the first failure, each retry waits p_shoTimer milliseconds on the calling
                ' thread before trying again.
                System.Threading.Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB4.Open()
                Catch oExcep As Exception
                    System.Threading.Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB4.Open()
                    Catch oExcepj As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - Unable to connect to DB4 database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Same retry pattern for DB5, using p_strOnlinePathDB5.
    ''' </summary>
    Private Sub GetConnectionDB5()
        If p_shoNoConnection = 1 Then
            Exit Sub
        End If

        If m_ConnectionDB5.State = ConnectionState.Broken Then
            m_ConnectionDB5.Close()
        End If

        If m_ConnectionDB5.State = ConnectionState.Closed Then
            m_ConnectionDB5.ConnectionString = p_strOnlinePathDB5
            Try
                m_ConnectionDB5.Open()
            Catch oExcepp As Exception
                System.Threading.Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB5.Open()
                Catch oExcep As Exception
                    System.Threading.Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB5.Open()
                    Catch oExcepj As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - Unable to connect to DB5 database!", MsgBoxStyle.Critical)
                        End If
                        ' After the third failure the flag is set whether or not the message was
                        ' shown, so all later GetConnection calls return at once.
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try
        End If
    End Sub

End Class
