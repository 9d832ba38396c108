''' <summary>
''' Compares record stamps between up to five online database slots and the main database, then
''' closes the form. Form_Shown decides whether the form is visible and starts two timers. The call
''' timer fires once and starts CheckRecordDatesRI on its own thread. The shutdown timer waits until
''' that worker sets m_shoStartTimer to 1, then closes the open connections and the form. The worker
''' reads the list of synced tables from the W database and queries each active slot for keys and
''' RecordStamp values. It looks up the same row in the main database (or the history database for
''' ReviewsRemarks) and writes a DranoRenRI row to the slot whenever the main copy is behind. Every
''' read and write helper takes its statement from m_strSQL and its slot from m_shoDataBase or
''' m_shoUseDatabase, and reports failure through global flags such as p_shoCloseDateCheckRI and
''' p_shoNoConnection, which the worker checks between steps.
''' </summary>
Public Class frmRecordDateCheckRI

    ''' <summary>
    ''' Main database connection, used by ReadMain, WriteMain and the ProgramSettings date read.
    ''' GetConnection sets its ConnectionString from p_strOnlinePath again before every open, so a
    ''' changed path takes effect on the next reconnect.
    ''' </summary>
    Dim m_Connection As New OleDb.OleDbConnection(p_strOnlinePath)
    ''' <summary>
    ''' Command bound to the main connection. WriteMain sets its CommandText from m_strSQL before
    ''' each execution, so it carries no statement of its own between calls.
    ''' </summary>
    Dim m_command As New OleDb.OleDbCommand("", m_Connection)
    ''' <summary>
    ''' History counterpart of the main connection. ReadMainH reads through it when the table being
    ''' checked is ReviewsRemarks.
    ''' </summary>
    Dim m_ConnectionH As New OleDb.OleDbConnection(p_strOnlinePathH)
    ''' <summary>
    ''' Connection to the W database, which holds the RPTablesLocal list of tables to check.
    ''' GetConnectionW opens it with the string given here and never reassigns that string.
    ''' </summary>
    Dim m_ConnectionW As New OleDb.OleDbConnection(p_strOnlinePathW)
    ''' <summary>
    ''' The five slot connections start with an empty connection string. Each GetConnectionDBn
    ''' copies p_strOnlinePathDBn into its connection before opening it, so these connections must
    ''' be opened only through those helpers. Each paired command is bound to its slot connection,
    ''' and WriteOnline fills in its text.
    ''' </summary>
    Dim m_ConnectionDB1 As New OleDb.OleDbConnection("")
    Dim m_commandDB1 As New OleDb.OleDbCommand("", m_ConnectionDB1)
    Dim m_ConnectionDB2 As New OleDb.OleDbConnection("")
    Dim m_commandDB2 As New OleDb.OleDbCommand("", m_ConnectionDB2)
    Dim m_ConnectionDB3 As New OleDb.OleDbConnection("")
    Dim m_commandDB3 As New OleDb.OleDbCommand("", m_ConnectionDB3)
    Dim m_ConnectionDB4 As New OleDb.OleDbConnection("")
    Dim m_commandDB4 As New OleDb.OleDbCommand("", m_ConnectionDB4)
    Dim m_ConnectionDB5 As New OleDb.OleDbConnection("")
    Dim m_commandDB5 As New OleDb.OleDbCommand("", m_ConnectionDB5)
    ''' <summary>
    ''' History forms of the five slot connections and commands. ReadOnlineH and WriteOnlineH use
    ''' them for ReviewsRemarks, and GetConnectionDBnH fills in their strings from
    ''' p_strOnlinePathDBnH.
    ''' </summary>
    Dim m_ConnectionDB1H As New OleDb.OleDbConnection("")
    Dim m_commandDB1H As New OleDb.OleDbCommand("", m_ConnectionDB1H)
    Dim m_ConnectionDB2H As New OleDb.OleDbConnection("")
    Dim m_commandDB2H As New OleDb.OleDbCommand("", m_ConnectionDB2H)
    Dim m_ConnectionDB3H As New OleDb.OleDbConnection("")
    Dim m_commandDB3H As New OleDb.OleDbCommand("", m_ConnectionDB3H)
    Dim m_ConnectionDB4H As New OleDb.OleDbConnection("")
    Dim m_commandDB4H As New OleDb.OleDbCommand("", m_ConnectionDB4H)
    Dim m_ConnectionDB5H As New OleDb.OleDbConnection("")
    Dim m_commandDB5H As New OleDb.OleDbCommand("", m_ConnectionDB5H)
    Dim m_commandW As New OleDb.OleDbCommand("", m_ConnectionW)

    Dim m_daDataAdapter As OleDb.OleDbDataAdapter
    ''' <summary>
    ''' Rebuilt on every main or history read, so it always wraps the current m_strSQL and
    ''' connection rather than a previous statement.
    ''' </summary>
    Dim m_daDataAdapterMain As OleDb.OleDbDataAdapter
    ''' <summary>
    ''' Shared by ReadOnline and ReadOnlineH. Each call builds it anew for the chosen slot before
    ''' the first Fill, and the retries reuse the same instance.
    ''' </summary>
    Dim m_daDataAdapterOnline As OleDb.OleDbDataAdapter
    Dim m_daDataAdapterW As OleDb.OleDbDataAdapter
    ''' <summary>
    ''' ReadOnline fills this table when m_strWhichRead is anything other than "R". The record check
    ''' always asks for "R", so its rows arrive in m_recSelectR instead.
    ''' </summary>
    Dim m_recSelect As New DataTable
    ''' <summary>
    ''' Result table for the ProgramSettings read, ReadMain and ReadMainH. They all share it, so
    ''' each call replaces the previous contents, and a caller must read Rows before the next main
    ''' read.
    ''' </summary>
    Dim m_recSelectMain As New DataTable
    ''' <summary>
    ''' Holds the key and RecordStamp rows read from one table of one slot. The record loop walks it
    ''' while ReadMain refills m_recSelectMain in between, so the two results never overwrite each
    ''' other.
    ''' </summary>
    Dim m_recSelectR As New DataTable
    ''' <summary>
    ''' Receives the RPTablesLocal rows read over the W connection. It is cleared before the Fill,
    ''' so a second pass over the list starts empty.
    ''' </summary>
    Dim m_recSelectW As New DataTable
    ''' <summary>
    ''' Chooses which table ReadOnline and ReadOnlineH fill. Both reset it to "" when they finish,
    ''' so the caller has to set it again before every read.
    ''' </summary>
    Dim m_strWhichRead As String
    ''' <summary>
    ''' Input statement for every read and write helper. OnlineSQL rewrites it in place before
    ''' online execution, so after an online call it can differ from the text the caller built, and
    ''' error messages show the rewritten form.
    ''' </summary>
    Dim m_strSQL As String
    ''' <summary>
    ''' Slot override for ReadOnline, WriteOnline and their H forms, where 0 means "use
    ''' m_shoDataBase". ReadOnline and ReadOnlineH set it back to 0 when they finish. WriteOnline
    ''' and WriteOnlineH leave the value they used in place, so it holds until the next read or the
    ''' next slot clears it.
    ''' </summary>
    Dim m_shoUseDatabase As Short
    ''' <summary>
    ''' Holds the result of GetFileLineNumber captured just before a statement runs. It is only
    ''' shown in the final-failure messages, and it reads 0 when the build carries no line
    ''' information.
    ''' </summary>
    Dim m_strErrorLine As String
    ''' <summary>
    ''' Slot number, 1 to 5, that the outer loop is working on. The online helpers fall back to it
    ''' whenever m_shoUseDatabase is 0.
    ''' </summary>
    Dim m_shoDataBase As Short
    ''' <summary>
    ''' Row count returned by the latest ExecuteNonQuery in WriteMain, WriteOnline or WriteOnlineH.
    ''' It is overwritten by each write.
    ''' </summary>
    Dim m_lngReturn As Long
    ''' <summary>
    ''' Handshake between the worker thread and the UI thread. The worker sets it to 1 just before
    ''' each return, and the shutdown timer tick closes everything once it sees 1.
    ''' </summary>
    Dim m_shoStartTimer As Short

    Private Sub FrmRecordDateCheck_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' The timers are enabled only after the visibility choice, so the worker never starts before
    ''' the form has been shown or hidden.
    ''' </summary>
    Private Sub FrmRecordDateCheck_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        ' When the flag is 1 the form is shown normally and in the taskbar. Otherwise it stays
        ' hidden, but the timers still run and the check proceeds the same way.
        If p_shoShowBrisanix = 1 Then
            Show()
            ShowInTaskbar = True
            WindowState = FormWindowState.Normal
            Show()
        Else
            Me.Hide()
        End If

        ' From now on the shutdown timer ticks. It does nothing until m_shoStartTimer becomes 1.
        TimerCheck4ShutDown.Enabled = True
        TimerCallSub.Enabled = True

    End Sub
    ''' <summary>
    ''' Starts the worker. It depends on Form_Shown having enabled this timer exactly once.
    ''' </summary>
    Private Sub TimerCallSub_Tick(sender As Object, e As EventArgs) Handles TimerCallSub.Tick

        ' Disabling the timer first makes this tick one-shot, so only one worker thread is ever
        ' started for the form even if the interval elapses again.
        TimerCallSub.Enabled = False

        ' The check runs on its own thread so the UI thread stays free to run the shutdown timer.
        ' The worker reports progress through the p_strlbl globals and its state fields rather
        ' than through controls.
        Dim t As New System.Threading.Thread(New System.Threading.ThreadStart(AddressOf CheckRecordDatesRI))
        t.Start()

    End Sub
    ''' <summary>
    ''' Compares RecordStamp, record by record, between each active online slot and the main
    ''' database. It inserts a row into DranoRenRI when the main copy is missing, unstamped or older.
    ''' A slot is active when its p_strOnlineID is set and its DBnDate in ProgramSettings is before
    ''' today. Every exit clears p_shoRecordCheckRunningRI and sets m_shoStartTimer = 1 so the
    ''' shutdown timer can close the form.
    ''' </summary>
    Private Sub CheckRecordDatesRI()

        Dim strSection As String
        Dim strSQL As String
        Dim strRecordID As String
        Dim strOnlineDateStamp As String
        Dim strFieldName As String = ""

        Dim shoX As Short
        Dim shoY As Short
        Dim shoZ As Integer
        Dim shoW As Integer
        Dim dteOnlineDateStamp As Date
        Dim dteLocalDateStamp As Date
        Dim shoDateNotMatch As Short
        Dim strRecordStamp As String
        Dim strOnlineRecordStamp As String
        ' Filled from index 1, so that the table loop can run from 1 to shoRecordCount.
        Dim strTableList(100) As String
        Dim shoRecordCount As Short
        Dim dteNow As Date
        Dim dteLocalDate As Date
        Dim lngSyncNumber As Long
        ' Indexed by slot, 1 to 5. A value of 1 means the slot is compared this run.
        Dim shoActive(6) As Short


        ' First pass: a slot counts as active only if it has an online ID. shoDateNotMatch serves
        ' here as an "any slot active" flag, and later becomes the per-record mismatch flag.
        shoDateNotMatch = 0
        For shoX = 1 To 5
            shoActive(shoX) = 1
            If p_strOnlineID(shoX) = "" Then
                shoActive(shoX) = 0
            End If
            If shoActive(shoX) = 1 Then
                shoDateNotMatch = 1
            End If
        Next shoX

        Application.DoEvents()

        ' No slot has an online ID, so the run is marked finished at once. The done and close
        ' flags are both raised, so other code sees a completed check without any query having
        ' run.
        If shoDateNotMatch = 0 Then
            p_shoCloseDateCheckRI = 1
            p_shoRecordDateCheckDoneRI = 1
            p_shoRecordCheckRunningRI = 0
            m_shoStartTimer = 1
            Exit Sub
        End If


        ' Global stop conditions, checked again at each loop level. Leaving here does not set
        ' p_shoRecordDateCheckDoneRI, so a later run can still do the check.
        If p_shoNeedRestart = 1 Or p_shoReLog = 1 Or p_shoInternetDown = 1 Or p_shoCloseDateCheckRI = 1 Or p_shoNormalClose = 1 Then
            p_shoRecordCheckRunningRI = 0
            m_shoStartTimer = 1
            Exit Sub
        End If

        '    Check LastOnlineDate
        For shoX = 1 To 5

            Application.DoEvents()

            strSection = Trim(CStr(shoX))
            ' Records whether the Fill returned. The Catch uses it to tell a failed query, which
            ' leads to creating the column, from a failure while reading the result, which does
            ' not.
            Dim shoDateRead As Short = 0
            Try
                Application.DoEvents()

                strSQL = "SELECT DB" & strSection & "Date FROM ProgramSettings;"
                m_strSQL = strSQL
                ' Builds a stack frame with file information for the current line and keeps its
                ' line number for any later error message. The same capture is repeated before
                ' each statement below.
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()

                Application.DoEvents()

                ' The Fill below has no Try of its own, so a connection or query failure here also
                ' ends in the Catch below.
                If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                    GetConnection()
                End If
                ' Set up the dataadapter to run the SQL against the DB
                m_daDataAdapterMain = New OleDb.OleDbDataAdapter(m_strSQL, m_Connection)
                ' Fill the rs with a filtered DB dump
                m_recSelectMain.Clear()
                m_daDataAdapterMain.Fill(m_recSelectMain)
                shoDateRead = 1
                ' Rows(0) assumes ProgramSettings has at least one row. If it has none, this
                ' throws after shoDateRead is already 1, so the Catch keeps the slot active
                ' without running the ALTER.
                strOnlineDateStamp = Trim(m_recSelectMain.Rows(0)("DB" & strSection & "Date").ToString)
                ' A blank date becomes 1/1/1900, which is earlier than any current date, so the
                ' slot stays active.
                If strOnlineDateStamp = "" Then
                    strOnlineDateStamp = "1/1/1900"
                End If
                dteNow = Today()
                ' CDate parses with the current culture, so the stored text has to be in a form
                ' this machine can read back. The UPDATE at the end of the pass writes it with
                ' CStr(Today) on the same machine.
                dteLocalDate = CDate(strOnlineDateStamp)
                If dteNow <= dteLocalDate Then
                    shoActive(shoX) = 0
                End If
            Catch ex As Exception
                ' Any failure in the Try lands here, not only a missing column. The slot is forced
                ' active when it has an online ID. Only when the read itself failed, taken to mean
                ' DB<n>Date is missing, does the ALTER add it as Datetime and the UPDATE seed
                ' 1/1/1900.
                If p_strOnlineID(shoX) <> "" Then shoActive(shoX) = 1
                If shoDateRead = 0 Then
                    strSQL = "ALTER TABLE ProgramSettings ADD COLUMN DB" & strSection & "Date Datetime;"
                    m_strSQL = strSQL
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    WriteMain()
                    strSQL = "UPDATE ProgramSettings SET DB" & strSection & "Date = '1/1/1900';"
                    m_strSQL = strSQL
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    WriteMain()
                End If
            End Try
        Next shoX

        ' Recount after the date filter: only slots that have an ID and are due remain active.
        shoDateNotMatch = 0
        For shoX = 1 To 5
            If shoActive(shoX) = 1 Then
                shoDateNotMatch = 1
            End If
        Next shoX

        Application.DoEvents()
        ' Every slot with an ID has already been checked today, so the run is marked done without
        ' reading any table list.
        If shoDateNotMatch = 0 Then
            p_shoCloseDateCheckRI = 1
            p_shoRecordDateCheckDoneRI = 1
            p_shoRecordCheckRunningRI = 0
            m_shoStartTimer = 1
            Exit Sub
        End If

        Application.DoEvents()
        '    Close Function if connection is closed
        If p_shoNeedRestart = 1 Or p_shoReLog = 1 Or p_shoInternetDown = 1 Or p_shoCloseDateCheckRI = 1 Or p_shoNormalClose = 1 Then
            p_shoRecordCheckRunningRI = 0
            m_shoStartTimer = 1
            Exit Sub
        End If

        ' Raised only once real work begins. Every later exit path sets it back to 0.
        p_shoRecordCheckRunningRI = 1

        '    Get CloseFunction from global
        If p_shoCloseDateCheckRI = 0 Then

            Application.DoEvents()
            '    Read RPTablesLocal
            For shoW = 1 To 1
                Application.DoEvents()
                ' Selects the rows of RPTablesLocal that sync and whose WhichFieldSync matches the
                ' key column chosen below. Their TableName values become the tables to check.
                strSQL = "SELECT RPTablesLocal.* FROM RPTablesLocal"
                strSQL = strSQL & " WHERE DoesSync = True"
                Select Case shoW
                    Case 1
                        ' strFieldName is used as a column name in the online and main SELECTs and
                        ' in the stamp UPDATE. Its value is what goes into DranoRenRI.RecordID.
                        strFieldName = "RecordID"
                    Case 2
                        strFieldName = "AccountNumber"
                    Case 3
                        strFieldName = "IDNumber"
                End Select

                strSQL = strSQL & " AND WhichFieldSync = '" & strFieldName & "';"

                ' If the W database cannot be opened, GetConnectionW sets the close flag and
                ' returns. The Fill then throws, and the Catch below ends the pass.
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                    GetConnectionW()
                End If
                ' Set up the dataadapter to run the SQL against the DB
                m_daDataAdapterW = New OleDb.OleDbDataAdapter(strSQL, m_ConnectionW)
                ' Fill the rs with a filtered DB dump. A list that cannot be read, also when the W
                ' database did not open, ends the pass without marking it done.
                m_recSelectW.Clear()
                Try
                    m_daDataAdapterW.Fill(m_recSelectW)
                Catch exW As Exception
                    p_shoRecordCheckRunningRI = 0
                    m_shoStartTimer = 1
                    Exit Sub
                End Try
                ' Holds the table count used as the upper bound of the table loop and shown in the
                ' progress label.
                shoRecordCount = m_recSelectW.Rows.Count
                If m_recSelectW.Rows.Count > 0 Then
                    ' Copies each TableName, trimmed, into the 1-based list. Row 0 lands in index
                    ' 1.
                    For shoX = 0 To m_recSelectW.Rows.Count - 1
                        strTableList(shoX + 1) = Trim(m_recSelectW.Rows(shoX)("TableName").ToString)
                    Next
                End If

                '    Cycle through 5 data bases
                If shoRecordCount > 0 Then
                    For shoY = 1 To 5
                        Application.DoEvents()

                        If p_shoNeedRestart = 1 Or p_shoReLog = 1 Or p_shoInternetDown = 1 Or p_shoCloseDateCheckRI = 1 Or p_shoNormalClose = 1 Then
                            p_shoRecordCheckRunningRI = 0
                            m_shoStartTimer = 1
                            Exit Sub
                        End If

                        Application.DoEvents()
                        ' Points the helpers at slot shoY. m_shoUseDatabase is cleared so that
                        ' ReadOnline and WriteOnline fall back to this slot rather than to a
                        ' leftover override.
                        m_shoDataBase = shoY
                        m_shoUseDatabase = 0
                        ' Inactive slots are passed over, but the stop check above still ran for
                        ' them.
                        If shoActive(shoY) = 1 Then
                            '       Cycle through tables
                            For shoX = 1 To shoRecordCount

                                If p_shoNeedRestart = 1 Or p_shoReLog = 1 Or p_shoInternetDown = 1 Or p_shoCloseDateCheckRI = 1 Or p_shoNormalClose = 1 Then
                                    p_shoRecordCheckRunningRI = 0
                                    m_shoStartTimer = 1
                                    Exit Sub
                                End If

                                ' Asks the slot for every row of this table that belongs to its
                                ' OnlineID, returning only the key column and RecordStamp.
                                ' Apostrophes in the ID are doubled so the quoted literal stays
                                ' intact.
                                strSQL = "SELECT " & strFieldName & ", RecordStamp FROM " & strTableList(shoX)
                                strSQL = strSQL & " WHERE OnlineID = '" & Replace(p_strOnlineID(m_shoDataBase), "'", "''") & "';"
                                m_strSQL = strSQL
                                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()

                                Application.DoEvents()
                                ' Routes the Fill into m_recSelectR. It must be set before every
                                ' read, because ReadOnline and ReadOnlineH clear it when they
                                ' finish.
                                m_strWhichRead = "R"
                                ' ReviewsRemarks, compared case-insensitively, goes to the history
                                ' connections. The same test is repeated for the stamp write, the
                                ' main read and the insert, so all four calls for a record reach
                                ' the same pair of databases.
                                If UCase(strTableList(shoX)) = UCase("ReviewsRemarks") Then
                                    ReadOnlineH()
                                Else
                                    ReadOnline()
                                End If


                                '    Cycle records
                                If m_recSelectR.Rows.Count > 0 Then
                                    For shoZ = 0 To m_recSelectR.Rows.Count - 1

                                        If p_shoNeedRestart = 1 Or p_shoReLog = 1 Or p_shoInternetDown = 1 Or p_shoCloseDateCheckRI = 1 Or p_shoNormalClose = 1 Then
                                            p_shoRecordCheckRunningRI = 0
                                            m_shoStartTimer = 1
                                            Exit Sub
                                        End If

                                        Application.DoEvents()


                                        Application.DoEvents()
                                        ' Progress text built from the list, table and record
                                        ' positions plus the insert count. It is read elsewhere in
                                        ' the program to show progress.
                                        p_strlblCheckRI = "List " & Trim(CStr(shoW)) & " of 3 (" & strFieldName & ")" & vbCrLf
                                        p_strlblCheckRI = p_strlblCheckRI & "Table (" & strTableList(shoX) & ") " & CStr(shoX) & " of " & CStr(shoRecordCount) & vbCrLf
                                        p_strlblCheckRI = p_strlblCheckRI & "Record " & CStr(shoZ + 1) & " of " & CStr(m_recSelectR.Rows.Count) & vbCrLf
                                        p_strlblCheckRI = p_strlblCheckRI & "Sync Number: " & Trim(CStr(lngSyncNumber))
                                        Application.DoEvents()

                                        ' A narrower stop check just before each record is
                                        ' processed. It exits when the close or re-login flag is
                                        ' set.
                                        If p_shoCloseDateCheckRI = 1 Or p_shoReLog = 1 Then
                                            p_shoRecordCheckRunningRI = 0
                                            m_shoStartTimer = 1
                                            Exit Sub
                                        End If

                                        ' The key and the online stamp are read as trimmed text.
                                        ' The key goes back into the following SQL with its
                                        ' apostrophes doubled.
                                        strRecordID = Trim(m_recSelectR.Rows(shoZ)(strFieldName).ToString)
                                        strOnlineRecordStamp = Trim(m_recSelectR.Rows(shoZ)("RecordStamp").ToString)

                                        ' An online row with no stamp is stamped now in the slot
                                        ' database, and that same Now value is what gets compared
                                        ' with the main copy. For example, if the online stamp is
                                        ' blank and the main stamp is yesterday, Now is later, so
                                        ' the record is queued.
                                        If strOnlineRecordStamp = "" Then

                                            Application.DoEvents()
                                            dteOnlineDateStamp = Now()

                                            Application.DoEvents()
                                            p_strlblTestRI = strTableList(shoX) & "   no online record stamp"
                                            Application.DoEvents()
                                            strSQL = "UPDATE " & strTableList(shoX)
                                            ' CStr of a Date uses the current culture's format.
                                            ' CDate and Date.Parse read that format back on the
                                            ' same machine.
                                            strSQL = strSQL & " SET RecordStamp = '" & CStr(dteOnlineDateStamp) & "'"
                                            strSQL = strSQL & " WHERE " & strFieldName & " = '" & Replace(strRecordID, "'", "''") & "'"
                                            strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(m_shoDataBase), "'", "''") & "';"
                                            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                                            Application.DoEvents()

                                            m_strSQL = strSQL
                                            If UCase(strTableList(shoX)) = UCase("ReviewsRemarks") Then
                                                WriteOnlineH()
                                            Else
                                                WriteOnline()
                                            End If
                                        Else
                                            ' An existing online stamp is parsed as a date. Text
                                            ' that is not a valid date throws here, and nothing in
                                            ' this method catches it.
                                            dteOnlineDateStamp = CDate(strOnlineRecordStamp)
                                        End If

                                        Application.DoEvents()
                                        ' Looks up the same key and OnlineID in the main database,
                                        ' or in the history database for ReviewsRemarks, and
                                        ' returns only its stamp.
                                        strSQL = "SELECT RecordStamp FROM " & strTableList(shoX) & " WHERE " & strFieldName & " = '" & Replace(strRecordID, "'", "''") & "'"
                                        strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(m_shoDataBase), "'", "''") & "';"
                                        m_strSQL = strSQL
                                        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                                        Application.DoEvents()

                                        If UCase(strTableList(shoX)) = UCase("ReviewsRemarks") Then
                                            ReadMainH()
                                        Else
                                            ReadMain()
                                        End If

                                        ' Reset for each record, so an earlier mismatch cannot
                                        ' carry over to the next record.
                                        shoDateNotMatch = 0

                                        ' A record is queued in three cases: it is missing from
                                        ' main, its main stamp is blank, or the online stamp is
                                        ' later. An equal or earlier online stamp queues nothing.
                                        If m_recSelectMain.Rows.Count = 0 Then
                                            shoDateNotMatch = 1
                                            p_strlblTestRI = "Does not exist in local     m_strSQL = " & m_strSQL
                                        End If

                                        If m_recSelectMain.Rows.Count > 0 Then
                                            strRecordStamp = Trim(m_recSelectMain.Rows(0)("RecordStamp").ToString)
                                            If strRecordStamp = "" Then
                                                shoDateNotMatch = 1
                                                p_strlblTestRI = "Does not have local date     m_strSQL = " & m_strSQL
                                                Application.DoEvents()
                                            Else
                                                dteLocalDateStamp = Date.Parse(strRecordStamp)
                                                ' The comparison is strictly later. For example, an
                                                ' online stamp of 10:00 against a main stamp of
                                                ' 09:59 is queued, while equal times are not.
                                                If dteOnlineDateStamp > dteLocalDateStamp Then
                                                    p_strlblTestRI = "Dates don't match     Table = " & strTableList(shoX) & "    dteOnlineDateStamp = :" & CStr(dteOnlineDateStamp) & ":     dteLocalDateStamp = :" & CStr(dteLocalDateStamp) & ":    strRecordID = " & strRecordID
                                                    shoDateNotMatch = 1
                                                    Application.DoEvents()
                                                End If
                                            End If
                                        End If

                                        Application.DoEvents()
                                        ' Also skips the insert when an earlier read has raised
                                        ' the close flag. After a failed ReadMain the table is
                                        ' empty and would otherwise look like a missing record.
                                        If shoDateNotMatch = 1 And p_shoCloseDateCheckRI = 0 Then
                                            ' Add record to DranoRenRI
                                            Application.DoEvents()
                                            ' The DranoRenRI row is written to the slot database
                                            ' the record came from, not to main. WhoFor takes
                                            ' p_strCompanyID and WhichTable takes the table name
                                            ' from RPTablesLocal.
                                            strSQL = "INSERT INTO DranoRenRI ("
                                            strSQL = strSQL & "RecordID, OnlineID, WhoFor, WhichTable"
                                            strSQL = strSQL & ") VALUES ("
                                            strSQL = strSQL & "'" & Replace(strRecordID, "'", "''") & "'"
                                            strSQL = strSQL & ", '" & Replace(p_strOnlineID(m_shoDataBase), "'", "''") & "'"
                                            strSQL = strSQL & ", '" & Replace(p_strCompanyID, "'", "''") & "'"
                                            strSQL = strSQL & ", '" & strTableList(shoX) & "'"
                                            strSQL = strSQL & ");"
                                            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                                            m_strSQL = strSQL

                                            If UCase(strTableList(shoX)) = UCase("ReviewsRemarks") Then
                                                WriteOnlineH()
                                            Else
                                                WriteOnline()
                                            End If

                                            ' Counts the DranoRenRI inserts issued in this run.
                                            ' The count is shown in the progress label and in the
                                            ' final label.
                                            lngSyncNumber = lngSyncNumber + 1
                                            Application.DoEvents()
                                        End If

                                    Next shoZ

                                End If
                            Next shoX
                            Application.DoEvents()

                        End If
                    Next shoY
                End If


            Next shoW

            ' A read or write that failed three times set p_shoCloseDateCheckRI, so the slots are
            ' not marked as checked.
            If p_shoNeedRestart = 1 Or p_shoReLog = 1 Or p_shoInternetDown = 1 Or p_shoCloseDateCheckRI = 1 Or p_shoNormalClose = 1 Then
                p_shoRecordCheckRunningRI = 0
                m_shoStartTimer = 1
                Exit Sub
            End If

            ' The per-slot dates are advanced only when the ID and A checks have also finished.
            ' Otherwise the slots stay due, and the next run repeats this comparison.
            If p_shoRecordDateCheckDoneID = 1 And p_shoRecordDateCheckDoneA = 1 Then
                '    Update LastOnlineDate
                For shoX = 1 To 5
                    If shoActive(shoX) = 1 Then
                        Application.DoEvents()
                        ' Writes today's date for each slot that was compared. On the next run
                        ' dteNow <= that date, so the slot is skipped until the day changes.
                        strSQL = "UPDATE ProgramSettings SET DB" & Trim(CStr(shoX)) & "Date = '" & CStr(Today) & "';"
                        m_strSQL = strSQL
                        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()

                        Application.DoEvents()
                        WriteMain()
                    End If
                Next shoX
            End If

        End If

        ' Normal completion: the final sync count is published, the check is marked closed and
        ' done, and the form is released to the shutdown timer.
        Application.DoEvents()
        p_strlblCheckRI = "Sync Number: " & Trim(CStr(lngSyncNumber))
        p_shoCloseDateCheckRI = 1
        p_shoRecordDateCheckDoneRI = 1
        p_shoRecordCheckRunningRI = 0
        m_shoStartTimer = 1

    End Sub
    ''' <summary>
    ''' Opens the main connection with up to three attempts, p_shoTimer milliseconds apart. After
    ''' the third failure it sets p_shoNoConnection. That global short-circuits every later
    ''' GetConnection helper, as well as ReadMain, ReadMainH, WriteMain, WriteOnline and
    ''' WriteOnlineH.
    ''' </summary>
    Private Sub GetConnection()

        ' make sure connection is not broken or closed.  
        '    if is broken, close database.   3 retrys
        '    if closed, open database

        If p_shoNoConnection = 1 Then
            Exit Sub
        End If

        ' A Broken connection must be closed before Open can be called on it again.
        If m_Connection.State = ConnectionState.Broken Then
            m_Connection.Close()
        End If

        If m_Connection.State = ConnectionState.Closed Then
            ' The string is taken from the global again on each reopen, so a changed path is
            ' picked up.
            m_Connection.ConnectionString = p_strOnlinePath
            Try
                m_Connection.Open()
            Catch ex As Exception
                Threading.Thread.Sleep(p_shoTimer)
                Try
                    m_Connection.Open()
                Catch ex2 As Exception
                    Threading.Thread.Sleep(p_shoTimer)
                    Try
                        m_Connection.Open()
                    Catch ex3 As Exception
                        ' The message is shown only once per outage: later failures find
                        ' p_shoInternetDown already at 1 and stay silent.
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmRecordDateCheck - Unable to connect to Main database!", vbOKOnly + vbCritical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Same three-attempt open as GetConnection, but for the history connection using
    ''' p_strOnlinePathH. On failure it sets the same p_shoNoConnection flag.
    ''' </summary>
    Private Sub GetConnectionH()

        ' make sure connection is not broken or closed.  
        '    if is broken, close database.   3 retrys
        '    if closed, open database

        If p_shoNoConnection = 1 Then
            Exit Sub
        End If

        If m_ConnectionH.State = ConnectionState.Broken Then
            m_ConnectionH.Close()
        End If

        If m_ConnectionH.State = ConnectionState.Closed Then
            m_ConnectionH.ConnectionString = p_strOnlinePathH
            Try
                m_ConnectionH.Open()
            Catch ex As Exception
                Threading.Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionH.Open()
                Catch ex2 As Exception
                    Threading.Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionH.Open()
                    Catch ex3 As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmRecordDateCheck - Unable to connect to History database!", vbOKOnly + vbCritical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try
        End If

    End Sub
    ''' <summary>
    ''' Makes one attempt and neither checks nor sets p_shoNoConnection. A failure marks this check
    ''' closed instead, and the list read that follows ends the pass.
    ''' </summary>
    Private Sub GetConnectionW()

        '    if closed, open database
        If m_ConnectionW.State = ConnectionState.Broken Then
            m_ConnectionW.Close()
        End If

        Try
            ' Only a Closed connection is opened. Any other state is left as it is.
            If m_ConnectionW.State = ConnectionState.Closed Then
                m_ConnectionW.Open()
            End If
        Catch ex As Exception
            MsgBox("There is an error connecting to the W database in the RecordDateCheck routine in DranoRen program")
            p_shoCloseDateCheckRI = 1
        End Try

    End Sub

    ''' <summary>
    ''' Runs m_strSQL on m_Connection into m_recSelectMain, with three attempts spaced p_shoTimer *
    ''' 2 ms apart. The table is cleared before each attempt so a partly filled result never carries
    ''' into the next one. After the third failure, a message appears only when p_shoShowError is 1,
    ''' and p_shoCloseDateCheckRI is set either way, so the pass stops and the timer closes the form.
    ''' </summary>
    Private Sub ReadMain()

        ' Cleared before the no-connection exit, so the caller sees an empty table rather than the
        ' previous record's row. If the connection is down, WriteOnline then returns at once, so
        ' the empty result queues nothing.
        m_recSelectMain.Clear()
        If p_shoNoConnection = 1 Then
            Exit Sub
        End If
        If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
            GetConnection()
        End If
        ' Set up the dataadapter to run the SQL against the DB
        m_daDataAdapterMain = New OleDb.OleDbDataAdapter(m_strSQL, m_Connection)
        ' Fill the rs with a filtered DB dump
        m_recSelectMain.Clear()
        Try
            ' Checked again after GetConnection, which may have just given up and raised the flag.
            If p_shoNoConnection = 0 Then
                m_daDataAdapterMain.Fill(m_recSelectMain)
            End If
        Catch ex As Exception
            Threading.Thread.Sleep(p_shoTimer * 2)
            Try
                ' Cleared again before each retry, so rows from a partial Fill are not doubled.
                m_recSelectMain.Clear()
                If p_shoNoConnection = 0 Then
                    m_daDataAdapterMain.Fill(m_recSelectMain)
                End If
            Catch ex2 As Exception
                Threading.Thread.Sleep(p_shoTimer * 2)
                Try
                    m_recSelectMain.Clear()
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterMain.Fill(m_recSelectMain)
                    End If
                Catch ex3 As Exception
                    If p_shoShowError = 1 Then
                        MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example.", vbOKOnly + vbCritical)
                    End If
                    p_shoCloseDateCheckRI = 1
                End Try
            End Try
        End Try

    End Sub
    ''' <summary>
    ''' Same three-attempt read as ReadMain, but on the history connection. It fills the shared
    ''' m_recSelectMain, so the caller reads its result the same way for both databases.
    ''' </summary>
    Private Sub ReadMainH()

        m_recSelectMain.Clear()
        If p_shoNoConnection = 1 Then
            Exit Sub
        End If
        If m_ConnectionH.State = ConnectionState.Closed Or m_ConnectionH.State = ConnectionState.Broken Then
            ' Like ReadMain, the Fills below run only while p_shoNoConnection is 0. This check
            ' matters because GetConnectionH may raise that flag on failure.
            GetConnectionH()
        End If
        ' Set up the dataadapter to run the SQL against the DB
        m_daDataAdapterMain = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionH)
        ' Fill the rs with a filtered DB dump
        m_recSelectMain.Clear()
        Try
            If p_shoNoConnection = 0 Then
                m_daDataAdapterMain.Fill(m_recSelectMain)
            End If
        Catch ex As Exception
            Threading.Thread.Sleep(p_shoTimer * 2)
            Try
                m_recSelectMain.Clear()
                If p_shoNoConnection = 0 Then
                    m_daDataAdapterMain.Fill(m_recSelectMain)
                End If
            Catch ex2 As Exception
                Threading.Thread.Sleep(p_shoTimer * 2)
                Try
                    m_recSelectMain.Clear()
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterMain.Fill(m_recSelectMain)
                    End If
                Catch ex3 As Exception
                    If p_shoShowError = 1 Then
                        MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example.", vbOKOnly + vbCritical)
                    End If
                    p_shoCloseDateCheckRI = 1
                End Try
            End Try
        End Try

    End Sub

    ''' <summary>
    ''' Runs m_strSQL, after OnlineSQL, on slot m_shoUseDatabase, or on m_shoDataBase when that is
    ''' 0. It does not test p_shoNoConnection. Retries reconnect only when the connection is Closed
    ''' or Broken. The third failure always shows a message, whatever p_shoShowError holds, and sets
    ''' p_shoCloseDateCheckRI, so the pass stops at its next check and no slot is marked as checked.
    ''' </summary>
    Private Sub ReadOnline()

        ' Clears the table chosen by m_strWhichRead before anything else, so a failed read leaves
        ' it empty rather than holding the previous table's rows.
        Select Case UCase(m_strWhichRead)
            Case UCase("R")
                m_recSelectR.Clear()
            Case Else
                m_recSelect.Clear()
        End Select
        ' Resolves the target slot: an explicit override wins, otherwise the current outer-loop
        ' slot is used.
        If m_shoUseDatabase = 0 Then
            m_shoUseDatabase = m_shoDataBase
        End If
        ' Runs before the adapter is built, because the adapter takes m_strSQL as it stands at
        ' construction.
        OnlineSQL()
        ' Each case reopens its slot connection only if it is Closed or Broken, then wraps the
        ' rewritten statement in a new adapter on that connection.
        Select Case m_shoUseDatabase
            Case 1
                If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                    GetConnectionDB1()
                End If
                m_daDataAdapterOnline = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB1)
            Case 2
                If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                    GetConnectionDB2()
                End If
                m_daDataAdapterOnline = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB2)
            Case 3
                If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                    GetConnectionDB3()
                End If
                m_daDataAdapterOnline = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB3)
            Case 4
                If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                    GetConnectionDB4()
                End If
                m_daDataAdapterOnline = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB4)
            Case 5
                If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                    GetConnectionDB5()
                End If
                m_daDataAdapterOnline = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB5)
        End Select

        Try
            Select Case UCase(m_strWhichRead)
                Case UCase("R")
                    m_daDataAdapterOnline.Fill(m_recSelectR)
                Case Else
                    m_daDataAdapterOnline.Fill(m_recSelect)
            End Select
        Catch ex As Exception
            ' Waits twice p_shoTimer milliseconds, then reconnects only if the connection dropped.
            ' A query error on a healthy connection is simply retried as is.
            Threading.Thread.Sleep(p_shoTimer * 2)
            '    get connection
            Select Case m_shoUseDatabase
                Case 1
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        GetConnectionDB1()
                    End If
                Case 2
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                        GetConnectionDB2()
                    End If
                Case 3
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                        GetConnectionDB3()
                    End If
                Case 4
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                        GetConnectionDB4()
                    End If
                Case 5
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                        GetConnectionDB5()
                    End If
            End Select

            Try
                Select Case UCase(m_strWhichRead)
                    Case UCase("R")
                        ' Clears the table before retrying, so rows from the partial first Fill
                        ' are not added twice.
                        m_recSelectR.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelectR)
                    Case Else
                        m_recSelect.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelect)
                End Select
            Catch ex2 As Exception
                Threading.Thread.Sleep(p_shoTimer * 2)
                '    get connection
                Select Case m_shoUseDatabase
                    Case 1
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                            GetConnectionDB1()
                        End If
                    Case 2
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                            GetConnectionDB2()
                        End If
                    Case 3
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                            GetConnectionDB3()
                        End If
                    Case 4
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                            GetConnectionDB4()
                        End If
                    Case 5
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                            GetConnectionDB5()
                        End If
                End Select

                Try
                    Select Case UCase(m_strWhichRead)
                        Case UCase("R")
                            m_recSelectR.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelectR)
                        Case Else
                            m_recSelect.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelect)
                    End Select
                Catch ex3 As Exception
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", vbOKOnly + vbCritical)
                    p_shoCloseDateCheckRI = 1
                End Try
            End Try
        End Try

        ' Both fields are reset whether the read worked or not. The next call therefore defaults
        ' to m_shoDataBase and has to choose its target table again.
        m_shoUseDatabase = 0
        m_strWhichRead = ""

    End Sub
    ''' <summary>
    ''' Same flow as ReadOnline, but on the history slot connections used for ReviewsRemarks. It
    ''' ends with the same reset of the slot override and target table.
    ''' </summary>
    Private Sub ReadOnlineH()

        Select Case UCase(m_strWhichRead)
            Case UCase("R")
                m_recSelectR.Clear()
            Case Else
                m_recSelect.Clear()
        End Select
        If m_shoUseDatabase = 0 Then
            m_shoUseDatabase = m_shoDataBase
        End If
        ' As in ReadOnline, the statement is rewritten before the adapter is built. The rewrite
        ' depends on m_shoUseDatabase being set just above.
        OnlineSQL()
        Select Case m_shoUseDatabase
            Case 1
                If m_ConnectionDB1H.State = ConnectionState.Closed Or m_ConnectionDB1H.State = ConnectionState.Broken Then
                    GetConnectionDB1H()
                End If
                m_daDataAdapterOnline = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB1H)
            Case 2
                If m_ConnectionDB2H.State = ConnectionState.Closed Or m_ConnectionDB2H.State = ConnectionState.Broken Then
                    GetConnectionDB2H()
                End If
                m_daDataAdapterOnline = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB2H)
            Case 3
                If m_ConnectionDB3H.State = ConnectionState.Closed Or m_ConnectionDB3H.State = ConnectionState.Broken Then
                    GetConnectionDB3H()
                End If
                m_daDataAdapterOnline = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB3H)
            Case 4
                If m_ConnectionDB4H.State = ConnectionState.Closed Or m_ConnectionDB4H.State = ConnectionState.Broken Then
                    GetConnectionDB4H()
                End If
                m_daDataAdapterOnline = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB4H)
            Case 5
                If m_ConnectionDB5H.State = ConnectionState.Closed Or m_ConnectionDB5H.State = ConnectionState.Broken Then
                    GetConnectionDB5H()
                End If
                m_daDataAdapterOnline = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB5H)
        End Select

        Try
            Select Case UCase(m_strWhichRead)
                Case UCase("R")
                    m_daDataAdapterOnline.Fill(m_recSelectR)
                Case Else
                    m_daDataAdapterOnline.Fill(m_recSelect)
            End Select
        Catch ex As Exception
            Threading.Thread.Sleep(p_shoTimer * 2)
            '    get connection
            Select Case m_shoUseDatabase
                Case 1
                    If m_ConnectionDB1H.State = ConnectionState.Closed Or m_ConnectionDB1H.State = ConnectionState.Broken Then
                        GetConnectionDB1H()
                    End If
                Case 2
                    If m_ConnectionDB2H.State = ConnectionState.Closed Or m_ConnectionDB2H.State = ConnectionState.Broken Then
                        GetConnectionDB2H()
                    End If
                Case 3
                    If m_ConnectionDB3H.State = ConnectionState.Closed Or m_ConnectionDB3H.State = ConnectionState.Broken Then
                        GetConnectionDB3H()
                    End If
                Case 4
                    If m_ConnectionDB4H.State = ConnectionState.Closed Or m_ConnectionDB4H.State = ConnectionState.Broken Then
                        GetConnectionDB4H()
                    End If
                Case 5
                    If m_ConnectionDB5H.State = ConnectionState.Closed Or m_ConnectionDB5H.State = ConnectionState.Broken Then
                        GetConnectionDB5H()
                    End If
            End Select

            Try
                Select Case UCase(m_strWhichRead)
                    Case UCase("R")
                        m_recSelectR.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelectR)
                    Case Else
                        m_recSelect.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelect)
                End Select
            Catch ex2 As Exception
                Threading.Thread.Sleep(p_shoTimer * 2)
                '    get connection
                Select Case m_shoUseDatabase
                    Case 1
                        If m_ConnectionDB1H.State = ConnectionState.Closed Or m_ConnectionDB1H.State = ConnectionState.Broken Then
                            GetConnectionDB1H()
                        End If
                    Case 2
                        If m_ConnectionDB2H.State = ConnectionState.Closed Or m_ConnectionDB2H.State = ConnectionState.Broken Then
                            GetConnectionDB2H()
                        End If
                    Case 3
                        If m_ConnectionDB3H.State = ConnectionState.Closed Or m_ConnectionDB3H.State = ConnectionState.Broken Then
                            GetConnectionDB3H()
                        End If
                    Case 4
                        If m_ConnectionDB4H.State = ConnectionState.Closed Or m_ConnectionDB4H.State = ConnectionState.Broken Then
                            GetConnectionDB4H()
                        End If
                    Case 5
                        If m_ConnectionDB5H.State = ConnectionState.Closed Or m_ConnectionDB5H.State = ConnectionState.Broken Then
                            GetConnectionDB5H()
                        End If
                End Select

                Try
                    Select Case UCase(m_strWhichRead)
                        Case UCase("R")
                            m_recSelectR.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelectR)
                        Case Else
                            m_recSelect.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelect)
                    End Select
                Catch ex3 As Exception
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", vbOKOnly + vbCritical)
                    p_shoCloseDateCheckRI = 1
                End Try
            End Try
        End Try

        m_shoUseDatabase = 0
        m_strWhichRead = ""

    End Sub

    ''' <summary>
    ''' Opens slot 1 with up to three attempts, p_shoTimer milliseconds apart, after copying
    ''' p_strOnlinePathDB1 into the connection. A final failure sets the shared p_shoNoConnection
    ''' flag. From then on ReadMain and WriteMain also return at once, so one unreachable slot stops
    ''' main reads and writes as well.
    ''' </summary>
    Private Sub GetConnectionDB1()

        ' make sure connection is not broken or closed.  
        '    if is broken, close database.   3 retrys
        '    if closed, open database


        If p_shoNoConnection = 1 Then
            Exit Sub
        End If

        ' A Broken connection must be closed before it can be reopened.
        If m_ConnectionDB1.State = ConnectionState.Broken Then
            m_ConnectionDB1.Close()
        End If

        If m_ConnectionDB1.State = ConnectionState.Closed Then
            ' The slot's path is copied in on each reopen, because the connection was created with
            ' an empty string.
            m_ConnectionDB1.ConnectionString = p_strOnlinePathDB1
            Try
                m_ConnectionDB1.Open()
            Catch ex As Exception
                Threading.Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB1.Open()
                Catch ex2 As Exception
                    Threading.Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB1.Open()
                    Catch ex3 As Exception
                        ' The message is shown only for the first failure of an outage, but the
                        ' no-connection flag is set every time.
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmRecordDateCheck - Unable to connect to DB1 database!", vbOKOnly + vbCritical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try
        End If

    End Sub
    ''' <summary>
    ''' Same as GetConnectionDB1 for slot 2, using p_strOnlinePathDB2 and the same shared failure
    ''' flags.
    ''' </summary>
    Private Sub GetConnectionDB2()

        ' make sure connection is not broken or closed.  
        '    if is broken, close database.   3 retrys
        '    if closed, open database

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
            Catch ex As Exception
                Threading.Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB2.Open()
                Catch ex2 As Exception
                    Threading.Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB2.Open()
                    Catch ex3 As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmRecordDateCheck - Unable to connect to DB2 database!", vbOKOnly + vbCritical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try
        End If

    End Sub
    ''' <summary>
    ''' Same as GetConnectionDB1 for slot 3, using p_strOnlinePathDB3 and the same shared failure
    ''' flags.
    ''' </summary>
    Private Sub GetConnectionDB3()

        ' make sure connection is not broken or closed.  
        '    if is broken, close database.   3 retrys
        '    if closed, open database

        If p_shoNoConnection = 1 Then
            Exit Sub
        End If

        If m_ConnectionDB3.State = ConnectionState.Broken Then
            m_ConnectionDB3.Close()
        End If

        If m_ConnectionDB3.State = ConnectionState.Closed Then
            m_ConnectionDB3.ConnectionString = p_strOnlinePathDB3
            Try
                m_ConnectionDB3.Open()
            Catch ex As Exception
                Threading.Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB3.Open()
                Catch ex2 As Exception
                    Threading.Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB3.Open()
                    Catch ex3 As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmRecordDateCheck - Unable to connect to DB3 database!", vbOKOnly + vbCritical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try
        End If

    End Sub
    ''' <summary>
    ''' Same as GetConnectionDB1 for slot 4, using p_strOnlinePathDB4 and the same shared failure
    ''' flags.
    ''' </summary>
    Private Sub GetConnectionDB4()

        ' make sure connection is not broken or closed.  
        '    if is broken, close database.   3 retrys
        '    if closed, open database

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
            Catch ex As Exception
                Threading.Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB4.Open()
                Catch ex2 As Exception
                    Threading.Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB4.Open()
                    Catch ex3 As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmRecordDateCheck - Unable to connect to DB4 database!", vbOKOnly + vbCritical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try
        End If

    End Sub
    ''' <summary>
    ''' Same as GetConnectionDB1 for slot 5, using p_strOnlinePathDB5 and the same shared failure
    ''' flags.
    ''' </summary>
    Private Sub GetConnectionDB5()

        ' make sure connection is not broken or closed.  
        '    if is broken, close database.   3 retrys
        '    if closed, open database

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
            Catch ex As Exception
                Threading.Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB5.Open()
                Catch ex2 As Exception
                    Threading.Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB5.Open()
                    Catch ex3 As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmRecordDateCheck - Unable to connect to DB5 database!", vbOKOnly + vbCritical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try
        End If

    End Sub

    ''' <summary>
    ''' History form of GetConnectionDB1: it opens the slot 1 history connection from
    ''' p_strOnlinePathDB1H with the same three attempts, and on failure sets p_shoNoConnection.
    ''' </summary>
    Private Sub GetConnectionDB1H()

        ' make sure connection is not broken or closed.  
        '    if is broken, close database.   3 retrys
        '    if closed, open database


        If p_shoNoConnection = 1 Then
            Exit Sub
        End If

        If m_ConnectionDB1H.State = ConnectionState.Broken Then
            m_ConnectionDB1H.Close()
        End If

        If m_ConnectionDB1H.State = ConnectionState.Closed Then
            ' The history connection also starts with an empty string, so the path is copied in
            ' before every open.
            m_ConnectionDB1H.ConnectionString = p_strOnlinePathDB1H
            Try
                m_ConnectionDB1H.Open()
            Catch ex As Exception
                Threading.Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB1H.Open()
                Catch ex2 As Exception
                    Threading.Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB1H.Open()
                    Catch ex3 As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmRecordDateCheck - Unable to connect to DB1H database!", vbOKOnly + vbCritical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try
        End If

    End Sub
    ''' <summary>
    ''' History form for slot 2, using p_strOnlinePathDB2H and the same three-attempt pattern.
    ''' </summary>
    Private Sub GetConnectionDB2H()

        ' make sure connection is not broken or closed.  
        '    if is broken, close database.   3 retrys
        '    if closed, open database

        If p_shoNoConnection = 1 Then
            Exit Sub
        End If

        If m_ConnectionDB2H.State = ConnectionState.Broken Then
            m_ConnectionDB2H.Close()
        End If

        If m_ConnectionDB2H.State = ConnectionState.Closed Then
            m_ConnectionDB2H.ConnectionString = p_strOnlinePathDB2H
            Try
                m_ConnectionDB2H.Open()
            Catch ex As Exception
                Threading.Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB2H.Open()
                Catch ex2 As Exception
                    Threading.Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB2H.Open()
                    Catch ex3 As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmRecordDateCheck - Unable to connect to DB2H database!", vbOKOnly + vbCritical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try
        End If

    End Sub
    ''' <summary>
    ''' History form for slot 3, using p_strOnlinePathDB3H and the same three-attempt pattern.
    ''' </summary>
    Private Sub GetConnectionDB3H()

        ' make sure connection is not broken or closed.  
        '    if is broken, close database.   3 retrys
        '    if closed, open database

        If p_shoNoConnection = 1 Then
            Exit Sub
        End If

        If m_ConnectionDB3H.State = ConnectionState.Broken Then
            m_ConnectionDB3H.Close()
        End If

        If m_ConnectionDB3H.State = ConnectionState.Closed Then
            m_ConnectionDB3H.ConnectionString = p_strOnlinePathDB3H
            Try
                m_ConnectionDB3H.Open()
            Catch ex As Exception
                Threading.Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB3H.Open()
                Catch ex2 As Exception
                    Threading.Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB3H.Open()
                    Catch ex3 As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmRecordDateCheck - Unable to connect to DB3H database!", vbOKOnly + vbCritical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try
        End If

    End Sub
    ''' <summary>
    ''' History form for slot 4, using p_strOnlinePathDB4H and the same three-attempt pattern.
    ''' </summary>
    Private Sub GetConnectionDB4H()

        ' make sure connection is not broken or closed.  
        '    if is broken, close database.   3 retrys
        '    if closed, open database

        If p_shoNoConnection = 1 Then
            Exit Sub
        End If

        If m_ConnectionDB4H.State = ConnectionState.Broken Then
            m_ConnectionDB4H.Close()
        End If

        If m_ConnectionDB4H.State = ConnectionState.Closed Then
            m_ConnectionDB4H.ConnectionString = p_strOnlinePathDB4H
            Try
                m_ConnectionDB4H.Open()
            Catch ex As Exception
                Threading.Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB4H.Open()
                Catch ex2 As Exception
                    Threading.Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB4H.Open()
                    Catch ex3 As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmRecordDateCheck - Unable to connect to DB4H database!", vbOKOnly + vbCritical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try
        End If

    End Sub
    ''' <summary>
    ''' History form for slot 5, using p_strOnlinePathDB5H and the same three-attempt pattern.
    ''' </summary>
    Private Sub GetConnectionDB5H()

        ' make sure connection is not broken or closed.  
        '    if is broken, close database.   3 retrys
        '    if closed, open database

        If p_shoNoConnection = 1 Then
            Exit Sub
        End If

        If m_ConnectionDB5H.State = ConnectionState.Broken Then
            m_ConnectionDB5H.Close()
        End If

        If m_ConnectionDB5H.State = ConnectionState.Closed Then
            m_ConnectionDB5H.ConnectionString = p_strOnlinePathDB5H
            Try
                m_ConnectionDB5H.Open()
            Catch ex As Exception
                Threading.Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB5H.Open()
                Catch ex2 As Exception
                    Threading.Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB5H.Open()
                    Catch ex3 As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmRecordDateCheck - Unable to connect to DB5H database!", vbOKOnly + vbCritical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Rewrites the bare TRUE and FALSE literals that follow "=", "," or "&lt;&gt;" in m_strSQL
    ''' into quoted text, skipping the rewrite entirely when the slot is flagged to use local
    ''' online. Each loop asks FindOutsideQuotes for a position and splices in the quoted form while
    ''' that position is positive. ReadOnline, ReadOnlineH, WriteOnline and WriteOnlineH call it
    ''' just before executing.
    ''' </summary>
    Private Sub OnlineSQL()

        Dim lngLocation As Long

        ' Indexed by m_shoUseDatabase, so the caller has to resolve the slot first. Each online
        ' helper does that immediately before this call.
        If p_shoUseLocalOnline(m_shoUseDatabase) = 1 Then
            Exit Sub
        End If


        Do
            lngLocation = FindOutsideQuotes(m_strSQL, "= TRUE")
            If lngLocation > 0 Then
                ' Keeps the text before the match, inserts the quoted form, and keeps everything
                ' after the six-character pattern. For example, in "a = TRUE;" (length 9, match at
                ' 3), Left gives "a ", Right takes 9-3-5 = 1 character, ";", and the result is "a
                ' = 'TRUE';".
                m_strSQL = Strings.Left(m_strSQL, lngLocation - 1) & "= 'TRUE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngLocation - 5)
            End If
        Loop Until lngLocation = 0

        Do
            lngLocation = FindOutsideQuotes(m_strSQL, ", TRUE")
            If lngLocation > 0 Then
                m_strSQL = Strings.Left(m_strSQL, lngLocation - 1) & ", 'TRUE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngLocation - 5)
            End If
        Loop Until lngLocation = 0

        Do
            lngLocation = FindOutsideQuotes(m_strSQL, "= FALSE")
            If lngLocation > 0 Then
                ' The pattern here is seven characters long, so one more character is dropped
                ' before the tail. For "a = FALSE;" (length 10, match at 3), Right keeps 10-3-6 =
                ' 1 character, giving "a = 'FALSE';".
                m_strSQL = Strings.Left(m_strSQL, lngLocation - 1) & "= 'FALSE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngLocation - 6)
            End If
        Loop Until lngLocation = 0


        Do
            lngLocation = FindOutsideQuotes(m_strSQL, ", FALSE")
            If lngLocation > 0 Then
                m_strSQL = Strings.Left(m_strSQL, lngLocation - 1) & ", 'FALSE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngLocation - 6)
            End If
        Loop Until lngLocation = 0


        Do
            lngLocation = FindOutsideQuotes(m_strSQL, "<> FALSE")
            If lngLocation > 0 Then
                ' The eight-character "<> FALSE" pattern leaves Len minus position minus 7
                ' characters as the tail, so the text after the literal survives unchanged.
                m_strSQL = Strings.Left(m_strSQL, lngLocation - 1) & "<> 'FALSE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngLocation - 7)
            End If
        Loop Until lngLocation = 0

    End Sub

    ''' <summary>
    ''' Executes m_strSQL on the main connection with up to three attempts, reconnecting only when
    ''' the connection is Closed or Broken. CheckRecordDatesRI uses it for the ProgramSettings ALTER
    ''' and UPDATE statements, and its final failure raises the close flag that ends the pass.
    ''' </summary>
    Private Sub WriteMain()

        ' if Connection is closed or broken, create new connection.  

        If p_shoNoConnection = 1 Then
            Exit Sub
        End If

        If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
            GetConnection()
        End If

        ' The text is set once, and every retry reuses the same command.
        m_command.CommandText = m_strSQL

        Try
            ' Checked again because GetConnection may have just given up and raised the flag.
            If p_shoNoConnection = 0 Then
                m_lngReturn = m_command.ExecuteNonQuery()
            End If
        Catch ex As Exception
            ' Waits twice p_shoTimer milliseconds before the second attempt, and reopens the
            ' connection only if it dropped.
            Threading.Thread.Sleep(p_shoTimer * 2)
            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                GetConnection()
            End If
            Try
                If p_shoNoConnection = 0 Then
                    m_lngReturn = m_command.ExecuteNonQuery()
                End If
            Catch ex2 As Exception
                Threading.Thread.Sleep(p_shoTimer * 2)
                If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                    GetConnection()
                End If
                Try
                    If p_shoNoConnection = 0 Then
                        m_lngReturn = m_command.ExecuteNonQuery()
                    End If
                Catch ex3 As Exception
                    If p_shoShowError = 1 Then
                        ' Lock and same-time edit messages are kept silent, but the pass is still
                        ' stopped below.
                        If InStr(UCase(ex3.Message), UCase("could not update; currently locked")) = 0 And InStr(UCase(ex3.Message), UCase("same data at the same time")) = 0 Then
                            MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "    WriteMain sub     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example.", vbOKOnly + vbCritical)
                        End If
                    End If
                    p_shoCloseDateCheckRI = 1
                End Try
            End Try
        End Try

    End Sub
    ''' <summary>
    ''' Executes m_strSQL, after OnlineSQL, on the chosen slot, with the same three-attempt pattern
    ''' as WriteMain. The final message depends on p_shoShowError, and p_shoCloseDateCheckRI is set
    ''' either way.
    ''' </summary>
    Private Sub WriteOnline()

        '    if connection closed or needs restart, exit
        If p_shoNoConnection = 1 Then
            Exit Sub
        End If

        '    determine use m_Connection or online
        If m_shoUseDatabase = 0 Then
            m_shoUseDatabase = m_shoDataBase
        End If
        ' Runs before any CommandText is assigned, so the command always receives the rewritten
        ' statement.
        OnlineSQL()
        ' Each case applies the same three attempts to its own slot connection and command. A slot
        ' outside 1 to 5 matches no case, and nothing executes.
        Select Case m_shoUseDatabase
            Case 1
                If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                    GetConnectionDB1()
                End If
                ' The command keeps this text until the next write to the same slot.
                m_commandDB1.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then
                        m_lngReturn = m_commandDB1.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    ' Waits twice p_shoTimer milliseconds and reopens the slot only if it dropped,
                    ' then tries the same command again.
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        GetConnectionDB1()
                    End If
                    Try
                        If p_shoNoConnection = 0 Then
                            m_lngReturn = m_commandDB1.ExecuteNonQuery()
                        End If
                    Catch ex2 As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                            GetConnectionDB1()
                        End If
                        Try
                            If p_shoNoConnection = 0 Then
                                m_lngReturn = m_commandDB1.ExecuteNonQuery()
                            End If
                        Catch ex3 As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "       m_strSQL = " & m_strSQL & "     Please contact support at support@helpdesk.example.", vbOKOnly + vbCritical)
                            End If
                            ' Raising the close flag makes the record loop skip further inserts
                            ' and exit at its next check, so the ProgramSettings dates stay
                            ' unchanged for this run.
                            p_shoCloseDateCheckRI = 1
                        End Try
                    End Try
                End Try
            Case 2
                If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                    GetConnectionDB2()
                End If
                m_commandDB2.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then
                        m_lngReturn = m_commandDB2.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                        GetConnectionDB2()
                    End If
                    Try
                        If p_shoNoConnection = 0 Then
                            m_lngReturn = m_commandDB2.ExecuteNonQuery()
                        End If
                    Catch ex2 As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                            GetConnectionDB2()
                        End If
                        Try
                            If p_shoNoConnection = 0 Then
                                m_lngReturn = m_commandDB2.ExecuteNonQuery()
                            End If
                        Catch ex3 As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "       m_strSQL = " & m_strSQL & "     Please contact support at support@helpdesk.example.", vbOKOnly + vbCritical)
                            End If
                            p_shoCloseDateCheckRI = 1
                        End Try
                    End Try
                End Try
            Case 3
                If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                    GetConnectionDB3()
                End If
                m_commandDB3.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then
                        m_lngReturn = m_commandDB3.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                        GetConnectionDB3()
                    End If
                    Try
                        If p_shoNoConnection = 0 Then
                            m_lngReturn = m_commandDB3.ExecuteNonQuery()
                        End If
                    Catch ex2 As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                            GetConnectionDB3()
                        End If
                        Try
                            If p_shoNoConnection = 0 Then
                                m_lngReturn = m_commandDB3.ExecuteNonQuery()
                            End If
                        Catch ex3 As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "       m_strSQL = " & m_strSQL & "     Please contact support at support@helpdesk.example.", vbOKOnly + vbCritical)
                            End If
                            p_shoCloseDateCheckRI = 1
                        End Try
                    End Try
                End Try
            Case 4
                If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                    GetConnectionDB4()
                End If
                m_commandDB4.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then
                        m_lngReturn = m_commandDB4.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                        GetConnectionDB4()
                    End If
                    Try
                        If p_shoNoConnection = 0 Then
                            m_lngReturn = m_commandDB4.ExecuteNonQuery()
                        End If
                    Catch ex2 As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                            GetConnectionDB4()
                        End If
                        Try
                            If p_shoNoConnection = 0 Then
                                m_lngReturn = m_commandDB4.ExecuteNonQuery()
                            End If
                        Catch ex3 As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "       m_strSQL = " & m_strSQL & "     Please contact support at support@helpdesk.example.", vbOKOnly + vbCritical)
                            End If
                            p_shoCloseDateCheckRI = 1
                        End Try
                    End Try
                End Try
            Case 5
                If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                    GetConnectionDB5()
                End If
                m_commandDB5.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then
                        m_lngReturn = m_commandDB5.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                        GetConnectionDB5()
                    End If
                    Try
                        If p_shoNoConnection = 0 Then
                            m_lngReturn = m_commandDB5.ExecuteNonQuery()
                        End If
                    Catch ex2 As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                            GetConnectionDB5()
                        End If
                        Try
                            If p_shoNoConnection = 0 Then
                                m_lngReturn = m_commandDB5.ExecuteNonQuery()
                            End If
                        Catch ex3 As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "       m_strSQL = " & m_strSQL & "     Please contact support at support@helpdesk.example.", vbOKOnly + vbCritical)
                            End If
                            p_shoCloseDateCheckRI = 1
                        End Try
                    End Try
                End Try
        End Select
    End Sub
    ''' <summary>
    ''' Same three-attempt write as WriteOnline, but on the history slot connections. For
    ''' ReviewsRemarks, both the stamp update and the DranoRenRI insert go to the slot's history
    ''' database.
    ''' </summary>
    Private Sub WriteOnlineH()

        '    if connection closed or needs restart, exit
        If p_shoNoConnection = 1 Then
            Exit Sub
        End If

        '    determine use m_Connection or online
        If m_shoUseDatabase = 0 Then
            m_shoUseDatabase = m_shoDataBase
        End If
        ' Statement rewrite for the chosen slot, done before any history command receives its
        ' text.
        OnlineSQL()
        Select Case m_shoUseDatabase
            Case 1
                If m_ConnectionDB1H.State = ConnectionState.Closed Or m_ConnectionDB1H.State = ConnectionState.Broken Then
                    GetConnectionDB1H()
                End If
                ' Each case gives its own history command the statement and runs it with the same
                ' retry and reconnect steps as WriteOnline.
                m_commandDB1H.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then
                        m_lngReturn = m_commandDB1H.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB1H.State = ConnectionState.Closed Or m_ConnectionDB1H.State = ConnectionState.Broken Then
                        GetConnectionDB1H()
                    End If
                    Try
                        If p_shoNoConnection = 0 Then
                            m_lngReturn = m_commandDB1H.ExecuteNonQuery()
                        End If
                    Catch ex2 As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB1H.State = ConnectionState.Closed Or m_ConnectionDB1H.State = ConnectionState.Broken Then
                            GetConnectionDB1H()
                        End If
                        Try
                            If p_shoNoConnection = 0 Then
                                m_lngReturn = m_commandDB1H.ExecuteNonQuery()
                            End If
                        Catch ex3 As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "       m_strSQL = " & m_strSQL & "     Please contact support at support@helpdesk.example.", vbOKOnly + vbCritical)
                            End If
                            p_shoCloseDateCheckRI = 1
                        End Try
                    End Try
                End Try
            Case 2
                If m_ConnectionDB2H.State = ConnectionState.Closed Or m_ConnectionDB2H.State = ConnectionState.Broken Then
                    GetConnectionDB2H()
                End If
                m_commandDB2H.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then
                        m_lngReturn = m_commandDB2H.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB2H.State = ConnectionState.Closed Or m_ConnectionDB2H.State = ConnectionState.Broken Then
                        GetConnectionDB2H()
                    End If
                    Try
                        If p_shoNoConnection = 0 Then
                            m_lngReturn = m_commandDB2H.ExecuteNonQuery()
                        End If
                    Catch ex2 As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB2H.State = ConnectionState.Closed Or m_ConnectionDB2H.State = ConnectionState.Broken Then
                            GetConnectionDB2H()
                        End If
                        Try
                            If p_shoNoConnection = 0 Then
                                m_lngReturn = m_commandDB2H.ExecuteNonQuery()
                            End If
                        Catch ex3 As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "       m_strSQL = " & m_strSQL & "     Please contact support at support@helpdesk.example.", vbOKOnly + vbCritical)
                            End If
                            p_shoCloseDateCheckRI = 1
                        End Try
                    End Try
                End Try
            Case 3
                If m_ConnectionDB3H.State = ConnectionState.Closed Or m_ConnectionDB3H.State = ConnectionState.Broken Then
                    GetConnectionDB3H()
                End If
                m_commandDB3H.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then
                        m_lngReturn = m_commandDB3H.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB3H.State = ConnectionState.Closed Or m_ConnectionDB3H.State = ConnectionState.Broken Then
                        GetConnectionDB3H()
                    End If
                    Try
                        If p_shoNoConnection = 0 Then
                            m_lngReturn = m_commandDB3H.ExecuteNonQuery()
                        End If
                    Catch ex2 As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB3H.State = ConnectionState.Closed Or m_ConnectionDB3H.State = ConnectionState.Broken Then
                            GetConnectionDB3H()
                        End If
                        Try
                            If p_shoNoConnection = 0 Then
                                m_lngReturn = m_commandDB3H.ExecuteNonQuery()
                            End If
                        Catch ex3 As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "       m_strSQL = " & m_strSQL & "     Please contact support at support@helpdesk.example.", vbOKOnly + vbCritical)
                            End If
                            p_shoCloseDateCheckRI = 1
                        End Try
                    End Try
                End Try
            Case 4
                If m_ConnectionDB4H.State = ConnectionState.Closed Or m_ConnectionDB4H.State = ConnectionState.Broken Then
                    GetConnectionDB4H()
                End If
                m_commandDB4H.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then
                        m_lngReturn = m_commandDB4H.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB4H.State = ConnectionState.Closed Or m_ConnectionDB4H.State = ConnectionState.Broken Then
                        GetConnectionDB4H()
                    End If
                    Try
                        If p_shoNoConnection = 0 Then
                            m_lngReturn = m_commandDB4H.ExecuteNonQuery()
                        End If
                    Catch ex2 As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB4H.State = ConnectionState.Closed Or m_ConnectionDB4H.State = ConnectionState.Broken Then
                            GetConnectionDB4H()
                        End If
                        Try
                            If p_shoNoConnection = 0 Then
                                m_lngReturn = m_commandDB4H.ExecuteNonQuery()
                            End If
                        Catch ex3 As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "       m_strSQL = " & m_strSQL & "     Please contact support at support@helpdesk.example.", vbOKOnly + vbCritical)
                            End If
                            p_shoCloseDateCheckRI = 1
                        End Try
                    End Try
                End Try
            Case 5
                If m_ConnectionDB5H.State = ConnectionState.Closed Or m_ConnectionDB5H.State = ConnectionState.Broken Then
                    GetConnectionDB5H()
                End If
                m_commandDB5H.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then
                        m_lngReturn = m_commandDB5H.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB5H.State = ConnectionState.Closed Or m_ConnectionDB5H.State = ConnectionState.Broken Then
                        GetConnectionDB5H()
                    End If
                    Try
                        If p_shoNoConnection = 0 Then
                            m_lngReturn = m_commandDB5H.ExecuteNonQuery()
                        End If
                    Catch ex2 As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB5H.State = ConnectionState.Closed Or m_ConnectionDB5H.State = ConnectionState.Broken Then
                            GetConnectionDB5H()
                        End If
                        Try
                            If p_shoNoConnection = 0 Then
                                m_lngReturn = m_commandDB5H.ExecuteNonQuery()
                            End If
                        Catch ex3 As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "       m_strSQL = " & m_strSQL & "     Please contact support at support@helpdesk.example.", vbOKOnly + vbCritical)
                            End If
                            p_shoCloseDateCheckRI = 1
                        End Try
                    End Try
                End Try
        End Select
    End Sub

    ''' <summary>
    ''' Closes every connection that is Open or Broken, and leaves Closed ones alone. It runs on the
    ''' UI thread from the shutdown tick, after the worker has set m_shoStartTimer.
    ''' </summary>
    Private Sub CloseConnections()
        '        Close all connections
        If m_Connection.State = ConnectionState.Open Or m_Connection.State = ConnectionState.Broken Then
            m_Connection.Close()
        End If
        If m_ConnectionH.State = ConnectionState.Open Or m_ConnectionH.State = ConnectionState.Broken Then
            m_ConnectionH.Close()
        End If
        If m_ConnectionDB1.State = ConnectionState.Open Or m_ConnectionDB1.State = ConnectionState.Broken Then
            m_ConnectionDB1.Close()
        End If
        If m_ConnectionDB2.State = ConnectionState.Open Or m_ConnectionDB2.State = ConnectionState.Broken Then
            m_ConnectionDB2.Close()
        End If
        If m_ConnectionDB3.State = ConnectionState.Open Or m_ConnectionDB3.State = ConnectionState.Broken Then
            m_ConnectionDB3.Close()
        End If
        If m_ConnectionDB4.State = ConnectionState.Open Or m_ConnectionDB4.State = ConnectionState.Broken Then
            m_ConnectionDB4.Close()
        End If
        If m_ConnectionDB5.State = ConnectionState.Open Or m_ConnectionDB5.State = ConnectionState.Broken Then
            m_ConnectionDB5.Close()
        End If
        If m_ConnectionDB1H.State = ConnectionState.Open Or m_ConnectionDB1H.State = ConnectionState.Broken Then
            m_ConnectionDB1H.Close()
        End If
        If m_ConnectionDB2H.State = ConnectionState.Open Or m_ConnectionDB2H.State = ConnectionState.Broken Then
            m_ConnectionDB2H.Close()
        End If
        If m_ConnectionDB3H.State = ConnectionState.Open Or m_ConnectionDB3H.State = ConnectionState.Broken Then
            m_ConnectionDB3H.Close()
        End If
        If m_ConnectionDB4H.State = ConnectionState.Open Or m_ConnectionDB4H.State = ConnectionState.Broken Then
            m_ConnectionDB4H.Close()
        End If
        If m_ConnectionDB5H.State = ConnectionState.Open Or m_ConnectionDB5H.State = ConnectionState.Broken Then
            m_ConnectionDB5H.Close()
        End If
        If m_ConnectionW.State = ConnectionState.Open Or m_ConnectionW.State = ConnectionState.Broken Then
            m_ConnectionW.Close()
        End If
    End Sub

    ''' <summary>
    ''' Polls the handshake field. The worker sets it as its last step on every path, so connections
    ''' are closed only once the worker has finished using them.
    ''' </summary>
    Private Sub TimerCheck4ShutDown_Tick(sender As Object, e As EventArgs) Handles TimerCheck4ShutDown.Tick
        If m_shoStartTimer = 1 Then
            ' Cleared here as well, so the global shows the check as stopped even if the worker's
            ' own reset is not yet visible.
            p_shoRecordCheckRunningRI = 0
            CloseConnections()
            ' Closing the form ends the timers with it, so this shutdown runs at most once.
            Me.Close()
        End If
    End Sub
End Class
