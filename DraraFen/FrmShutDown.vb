' Runs database housekeeping from a hidden form. A one-shot timer resets the local flags, opens
' the menu and starts three timers: one stamps CurrentSigned each minute, one reads sync totals
' and restarts a helper process when SyncTime goes stale, and one signs out expired sessions. Each
' statement is built in a shared text buffer. A writer or reader then picks a connection from
' m_shoUseDatabase or m_shoDataBase, quotes boolean literals for online databases and tries three
' times, reopening through helpers that may prompt and close the form. Closing signs the user out,
' clears their locks, updates SyncIDTable, then shows login or exits.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb
''' <summary>
''' Hidden form that owns every database connection and the background timers. Each statement is
''' built into a SQL field and sent by a routine that picks its database from m_shoUseDatabase, or
''' from m_shoDataBase when that is 0.
''' </summary>
Public Class FrmShutDown
    ''' <summary>
    ''' Local database connection. The string is built from three globals when the form is created
    ''' and is never rebuilt in this form.
    ''' </summary>
    Dim m_Connection As OleDbConnection = New OleDbConnection(p_strConnectionString & p_strDraraFenPath & p_strMainPassword)
    ''' <summary>
    ''' Online databases 1 to 5 line up with the same slots of p_strOnlineID and p_strUserID.
    ''' GetConnectionDB1 to 5 reload their strings on reopen.
    ''' </summary>
    Dim m_ConnectionDB1 As OleDbConnection = New OleDbConnection(p_strOnlinePathDB(1))
    ''' <summary>
    ''' Created from slot 2 of p_strOnlinePathDB when the form is built. The constructor only stores
    ''' the string. Nothing is opened until GetConnectionDB2 finds the connection Closed, and that
    ''' helper assigns the string again from the same slot before calling Open.
    ''' </summary>
    Dim m_ConnectionDB2 As OleDbConnection = New OleDbConnection(p_strOnlinePathDB(2))
    Dim m_ConnectionDB3 As OleDbConnection = New OleDbConnection(p_strOnlinePathDB(3))
    Dim m_ConnectionDB4 As OleDbConnection = New OleDbConnection(p_strOnlinePathDB(4))
    ''' <summary>
    ''' Slot 5 is the last online database and there is no sixth connection. Every routing Select in
    ''' this form therefore stops at Case 5. A For loop over the databases ends with m_shoDataBase
    ''' at 6, which matches none of them.
    ''' </summary>
    Dim m_ConnectionDB5 As OleDbConnection = New OleDbConnection(p_strOnlinePathDB(5))
    ''' <summary>
    ''' Every read and write of SyncIDTable in this form goes through this connection.
    ''' </summary>
    Dim m_ConnectionW As OleDbConnection = New OleDbConnection(p_strOnlinePathW)

    ''' <summary>
    ''' ReadData builds a new adapter on each call, around m_strSQL and whichever connection the
    ''' routing chose. The same adapter object then serves all three tries of that call, and only
    ''' the connection is reopened between them.
    ''' </summary>
    Dim m_daDataAdapter As OleDbDataAdapter
    ''' <summary>
    ''' The adapter used by ReadOnline. It is always bound to one of the five online connections and
    ''' never to m_Connection, because ReadOnline has no local branch.
    ''' </summary>
    Dim m_daDataAdapterOnline As OleDbDataAdapter
    ''' <summary>
    ''' The adapter used by ReadUsersLoggedData. It wraps m_strSQLUsersLogged, so a read of that
    ''' buffer never replaces the adapter that ReadData built from m_strSQL.
    ''' </summary>
    Dim m_daDataAdapterUsersLogged As OleDbDataAdapter
    ''' <summary>
    ''' The adapter used by ReadUsersLoggedOnline. CheckUsersLogged's stale-user select is loaded
    ''' through it into m_recSelectU.
    ''' </summary>
    Dim m_daDataAdapterUsersLoggedOnline As OleDbDataAdapter
    ''' <summary>
    ''' TimerSync's own adapter over SyncIDTable on m_ConnectionW. It is recreated on every try of
    ''' every tick rather than reused.
    ''' </summary>
    Dim m_daDataAdapterSync99 As OleDbDataAdapter

    ''' <summary>
    ''' The default result table. Any m_strWhichRead that is not "1", "Sync99", "U" or "U1" fills
    ''' this one, including the empty string that every reader leaves behind when it finishes.
    ''' </summary>
    Dim m_recSelect As DataTable = New DataTable
    ''' <summary>
    ''' Target of a "1" request. Only ReadData and ReadOnline have that case; the two UsersLogged
    ''' readers send "1" to m_recSelect instead.
    ''' </summary>
    Dim m_recSelect1 As DataTable = New DataTable
    ''' <summary>
    ''' Holds the SyncIDTable row. TimerSync fills it directly on every tick, and any reader asked
    ''' for "Sync99" fills the same table. Whichever of the two ran last decides what the next use
    ''' of the table sees.
    ''' </summary>
    Dim m_recSelectSync99 As DataTable = New DataTable
    ''' <summary>
    ''' Result of CheckUsersLogged's select. Each row carries one UserName whose session has passed
    ''' its SignOutTime and who is to be signed out.
    ''' </summary>
    Dim m_recSelectU As DataTable = New DataTable
    ''' <summary>
    ''' Target table when m_strWhichRead is "U1" in any of the four readers.
    ''' </summary>
    Dim m_recSelectU1 As DataTable = New DataTable

    ''' <summary>
    ''' Each command stays bound to its own connection; only CommandText changes between statements.
    ''' </summary>
    Dim m_command As OleDbCommand = New OleDbCommand("", m_Connection)
    ''' <summary>
    ''' Bound to m_ConnectionDB1 for the whole life of the form. GetConnectionDB1 changes that
    ''' connection's string and state but not the object itself, so after a reopen this command
    ''' still points at the same connection.
    ''' </summary>
    Dim m_commandDB1 As OleDbCommand = New OleDbCommand("", m_ConnectionDB1)
    Dim m_commandDB2 As OleDbCommand = New OleDbCommand("", m_ConnectionDB2)
    Dim m_commandDB3 As OleDbCommand = New OleDbCommand("", m_ConnectionDB3)
    Dim m_commandDB4 As OleDbCommand = New OleDbCommand("", m_ConnectionDB4)
    Dim m_commandDB5 As OleDbCommand = New OleDbCommand("", m_ConnectionDB5)
    ''' <summary>
    ''' Shared by WriteDataW and WriteTimerSyncW. Each sets CommandText immediately before
    ''' executing, so the command carries the text of whichever of the two ran last.
    ''' </summary>
    Dim m_commandW As OleDbCommand = New OleDbCommand("", m_ConnectionW)

    ''' <summary>
    ''' The main statement buffer for WriteData, WriteOnline, WriteDataW, ReadData and ReadOnline.
    ''' OnlineSQL rewrites it in place, so after an online call it holds the quoted form. FormClosed
    ''' reassigns it from its local strSQL before each write, so every database starts from the text
    ''' as built.
    ''' </summary>
    Dim m_strSQL As String
    ''' <summary>
    ''' TimerSync tick count, kept between 0 and 15.
    ''' </summary>
    Dim m_shoAldenia As Short
    ''' <summary>
    ''' Source line stored just before each statement and shown in the final failure message.
    ''' </summary>
    Dim m_strErrorLine As String
    ''' <summary>
    ''' Indexed 0 to 5. Routing reads slots 1 to 5, and a 1 sends the statement to m_Connection.
    ''' </summary>
    Dim m_shoUseLO(5) As Short
    ''' <summary>
    ''' 0 means use m_shoDataBase. Each routine resets it to 0 when done, except after a final write
    ''' failure.
    ''' </summary>
    Dim m_shoUseDatabase As Short
    ''' <summary>
    ''' Rows affected by the last ExecuteNonQuery that succeeded in any writer of this form. A final
    ''' failure leaves the earlier count in place rather than clearing it.
    ''' </summary>
    Dim m_lngReturn As Long
    ''' <summary>
    ''' Shared database counter. The routing routines read it, so any loop over databases must use
    ''' this field.
    ''' </summary>
    Dim m_shoDataBase As Short
    ''' <summary>
    ''' Target table for the next read. Every read resets it to "".
    ''' </summary>
    Dim m_strWhichRead As String
    ''' <summary>
    ''' Separate SQL buffers for TimerSync, TimerUser and the stale-session pass, so each path
    ''' builds its statement without touching m_strSQL.
    ''' </summary>
    Dim m_strSQLTimerSync As String
    ''' <summary>
    ''' TimerUser_Tick reassigns this buffer from its local strSQL before each database. The
    ''' in-place rewrite by OnlineSQLTimerUser therefore always starts from unquoted text and
    ''' applies that database's own p_shoUseLocalOnline flag.
    ''' </summary>
    Dim m_strSQLTimerUser As String
    ''' <summary>
    ''' CheckUsersLogged assigns this buffer before every write and before its select.
    ''' WriteUsersLoggedOnline and ReadUsersLoggedOnline both rewrite it in place through
    ''' OnlineSQLUsersLogged before sending it.
    ''' </summary>
    Dim m_strSQLUsersLogged As String
    ''' <summary>
    ''' Set to 1 when this form gave up on a connection. It skips the second block of FormClosed.
    ''' </summary>
    Dim m_shoSkipShutDown As Short

    ''' <summary>
    ''' The work is handed to TimerStart so the Shown handler returns first.
    ''' </summary>
    Private Sub FrmShutDown_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Shown is raised only on the first display of a form, so this one-shot start is armed
        ' once per instance of this form.
        TimerStart.Enabled = True
    End Sub
    ''' <summary>
    ''' Startup: zeroes the p_shoUseLO flags and their SyncIDTable columns, shows the main menu,
    ''' starts the three timers and hides this form.
    ''' </summary>
    Private Sub DoOnShown()
        Dim intCounter As Short
        Dim strSQL As String

        ' Slots 1 to 5 match the online databases; slot 0 is not used.
        For intCounter = 1 To 5
            ' These are the global p_shoUseLO flags. The routing routines in this form index the
            ' form's own m_shoUseLO array, which this loop leaves as it is.
            p_shoUseLO(intCounter) = 0
        Next intCounter

        ' Brings the stored columns in line with the zeroed flags. TimerSync reads them back into
        ' p_shoUseLO once it starts checking. The values are written as the text '0'.
        strSQL = "UPDATE SyncIDTable SET pw_shoUseLO1s = '0'"
        strSQL = strSQL & ", pw_shoUseLO2s = '0'"
        strSQL = strSQL & ", pw_shoUseLO3s = '0'"
        strSQL = strSQL & ", pw_shoUseLO4s = '0'"
        ' The statement has no WHERE clause, so every row of SyncIDTable gets the five zeros.
        ' TimerSync later reads the table but uses only row 0.
        strSQL = strSQL & ", pw_shoUseLO5s = '0';"

        ' WriteDataW repeats this same state check. After this call it normally finds the
        ' connection Open and goes straight to the execute.
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If
        ' Stores the line number of this statement for the message shown if the write fails.
        ' GetFileLineNumber gives 0 when no debug symbols are available.
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()

        ' WriteDataW sends m_strSQL to m_commandW exactly as it stands. The quoted '0' values
        ' therefore reach SyncIDTable as built here, and no OnlineSQL pass applies to this
        ' connection.
        m_strSQL = strSQL
        WriteDataW()

        ' The menu is shown only after the reset write returns. It therefore waits through any
        ' retries, sleeps or reconnect prompts that happen inside WriteDataW.
        FrmMenu.Show()

        ' Each tick handler sets its own Interval after its first tick, so the design-time
        ' interval decides only the first delay. The three timers are enabled back to back and
        ' after that run independently of one another.
        TimerUser.Enabled = True
        TimerSync.Enabled = True
        TimerUsersLogged.Enabled = True
        ' Hidden, not closed. The timers live on this form, and closing it runs FormClosed, which
        ' signs out and exits.
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Normal close: signs the user out in each online database, clears that user's locks, closes
    ''' connections, clears SyncID and sets ReLog. It then shows FrmLogin, or exits after optionally
    ''' opening the updater download.
    ''' </summary>
    Private Sub FrmShutDown_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim strSQL As String
        Dim lngCounter As Long
        Dim blnReLog As Boolean

        ' Always True here, so SyncIDTable always gets ReLog = True.
        blnReLog = True

        ' The timers stop first so no tick writes CurrentSigned or reopens a connection during
        ' sign-out.
        TimerSync.Enabled = False
        TimerUser.Enabled = False
        TimerUsersLogged.Enabled = False

        ' Cleared first because a write that fails all three tries leaves through Exit Sub without
        ' resetting m_shoUseDatabase. A leftover value would override m_shoDataBase for every
        ' statement in the loop below.
        m_shoUseDatabase = 0

        ' p_shoSkipShutDown = 1 skips sign-out, lock clearing and the connection closes. A refused
        ' reconnect sets it.
        If p_shoSkipShutDown = 0 Then
            ' The loop variable is the field m_shoDataBase, not a local, because WriteOnline reads
            ' it to pick the online connection whenever m_shoUseDatabase is 0. With a local
            ' counter every statement would go to whatever number the field last held. After any
            ' finished loop that number is 6, which matches no case, so nothing would be written.
            For m_shoDataBase = 1 To 5
                ' Slots without an OnlineID are skipped. p_strUserID in the same slot is the name
                ' that gets signed out.
                If p_strOnlineID(m_shoDataBase) > "" Then
                    ' LoggedIn is kept as the text 'Yes' or 'No', the same text that
                    ' CheckUsersLogged tests for. OnlineSQL looks only for TRUE and FALSE, so it
                    ' leaves this value alone.
                    strSQL = "UPDATE Users SET LoggedIn = 'No'"
                    ' Now.ToUniversalTime is read again for each statement. RecordStamp can
                    ' therefore differ by a second or more across the sign-out and lock-clear
                    ' statements of one close.
                    strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
                    ' Both UserName and OnlineID must match. A user with the same name under
                    ' another OnlineID in the same database stays signed in.
                    strSQL = strSQL & " WHERE UserName = '" & Replace(p_strUserID(m_shoDataBase), "'", "''") & "'"
                    strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(m_shoDataBase), "'", "''") & "';"

                    ' StackFrame(True) describes the frame of this method, so the number recorded
                    ' is the line of this assignment itself, which sits directly after the
                    ' statement it labels.
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = strSQL
                    ' WriteOnline has no local branch. Sign-out therefore always reaches the
                    ' online connection for m_shoDataBase, whatever m_shoUseLO holds for that
                    ' slot.
                    WriteOnline()

                    'Remove locks this user may have put on tables
                    For lngCounter = 1 To 6
                        ' Six tables are cleared in order. Each clear matches only rows locked by
                        ' this user under this OnlineID.
                        Select Case lngCounter
                            ' Creditors comes first. Every case rebuilds strSQL from scratch, so
                            ' nothing from the sign-out statement above carries into the lock
                            ' clears.
                            Case 1
                                strSQL = "UPDATE Creditors SET WhoOpened = ''"
                                strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
                                ' Matching WhoOpened against this slot's user name clears only the
                                ' marks set under that name within this OnlineID. Rows opened by
                                ' other users keep their marks.
                                strSQL = strSQL & " WHERE WhoOpened = '" & Replace(p_strUserID(m_shoDataBase), "'", "''") & "'"
                                strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(m_shoDataBase), "'", "''") & "';"

                                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                                m_strSQL = strSQL
                                WriteOnline()
                            Case 2
                                ' Debtors is cleared without a new RecordStamp, unlike the other
                                ' five tables.
                                strSQL = "UPDATE Debtors SET WhoOpened = '' WHERE WhoOpened = '" & Replace(p_strUserID(m_shoDataBase), "'", "''") & "'"
                                strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(m_shoDataBase), "'", "''") & "';"

                                ' The Integer from GetFileLineNumber is stored in a String field,
                                ' which converts it to its decimal text under Option Strict Off.
                                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                                m_strSQL = strSQL
                                WriteOnline()
                            Case 3
                                ' Judgment, Courts_Sheriffs, Garnishees and OtherAddresses follow
                                ' the Creditors shape exactly and differ only in the table name,
                                ' so a change to one lock clear usually belongs in all five.
                                strSQL = "UPDATE Judgment SET WhoOpened = ''"
                                strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
                                strSQL = strSQL & " WHERE WhoOpened = '" & Replace(p_strUserID(m_shoDataBase), "'", "''") & "'"
                                strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(m_shoDataBase), "'", "''") & "';"

                                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                                m_strSQL = strSQL
                                WriteOnline()
                            Case 4
                                strSQL = "UPDATE Courts_Sheriffs SET WhoOpened = ''"
                                strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
                                strSQL = strSQL & " WHERE WhoOpened = '" & Replace(p_strUserID(m_shoDataBase), "'", "''") & "'"
                                strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(m_shoDataBase), "'", "''") & "';"

                                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                                m_strSQL = strSQL
                                WriteOnline()
                            Case 5
                                strSQL = "UPDATE Garnishees SET WhoOpened = ''"
                                strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
                                strSQL = strSQL & " WHERE WhoOpened = '" & Replace(p_strUserID(m_shoDataBase), "'", "''") & "'"
                                strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(m_shoDataBase), "'", "''") & "';"

                                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                                m_strSQL = strSQL
                                WriteOnline()
                            Case 6
                                strSQL = "UPDATE OtherAddresses SET WhoOpened = ''"
                                strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
                                strSQL = strSQL & " WHERE WhoOpened = '" & Replace(p_strUserID(m_shoDataBase), "'", "''") & "'"
                                strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(m_shoDataBase), "'", "''") & "';"

                                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                                m_strSQL = strSQL
                                WriteOnline()
                            ' lngCounter runs from 1 to 6 and each value has its own case, so this
                            ' branch is never taken.
                            Case Else
                        End Select
                    Next lngCounter
                End If
                ' Cleared so the next database is routed by m_shoDataBase again.
                m_shoUseDatabase = 0
            Next m_shoDataBase

            ' Open or Broken connections are closed. The SyncIDTable connection is left for the
            ' write below.
            If m_Connection.State = ConnectionState.Open Or m_Connection.State = ConnectionState.Broken Then
                ' Closing a Broken connection also returns it to Closed. After this block none of
                ' the six connections is left Broken, and a later write would reopen one through
                ' its GetConnection helper, because the writers act on Closed.
                m_Connection.Close()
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

            ' The Boolean concatenates as "True", giving "ReLog = True;". WriteDataW sends it
            ' unchanged.
            strSQL = "UPDATE SyncIDTable SET SyncID = '', ReLog = " & blnReLog & ";"

            ' m_ConnectionW was not closed above, so this check acts only if that connection was
            ' already Closed or Broken.
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteDataW()

            ' Relog path: the flags are reset, FrmLogin is shown, and Exit Sub skips
            ' Application.Exit so the program keeps running.
            If p_shoReLog = 1 Then
                ' p_shoReLog is cleared before FrmLogin appears. A later close takes the exit path
                ' unless something sets p_shoReLog to 1 again.
                p_shoReLog = 0
                p_shoFirstTime = 0
                ' FrmLogin is the default instance and Show does not wait. This handler returns
                ' straight away while the login form stays open.
                FrmLogin.Show()
                Exit Sub
            End If
        End If

        ' Runs whenever this form did not give up on a connection, including when only
        ' p_shoSkipShutDown was set. In that case SyncID is cleared without signing anyone out. On
        ' the normal path this is the second time the same update runs.
        If m_shoSkipShutDown = 0 Then
            strSQL = "UPDATE SyncIDTable SET SyncID = '', ReLog = " & blnReLog & ";"

            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteDataW()

            ' Process.Start with a web address hands it to the system's default handler.
            ' p_shoDoPreReq picks one of two download addresses. A failure only shows a message,
            ' and the exit goes on.
            If p_shoDoUpdate = 1 Then
                Try
                    ' A value of 1 picks the first of the two downloads; any other value picks the
                    ' second.
                    If p_shoDoPreReq = 1 Then
                        System.Diagnostics.Process.Start("http://www.valrero.com/downloads/update/drarafenupdate.exe")
                    Else
                        System.Diagnostics.Process.Start("http://www.valrero.com/downloads/drarafenupdate.exe")
                    End If
                Catch ex As Exception
                    MsgBox("Unable to connect to the download at this time! You can select 'Updates' from the Admin tab at the top of the DraraFen main menu to try again!", MsgBoxStyle.Critical)
                End Try
            End If
        End If
        ' Every path except relog ends here, which closes all open forms.
        Application.Exit()
    End Sub
    ''' <summary>
    ''' Rewrites m_strSQL in place before it goes to an online database. It must run after
    ''' m_shoUseDatabase has been resolved to 1 to 5, because the p_shoUseLocalOnline flag is looked
    ''' up by that index.
    ''' </summary>
    Private Sub OnlineSQL()
        ' Holds the 1-based position returned by each search. Zero means no match and ends the
        ' current loop.
        Dim lngStringPosition As Long

        ' A database flagged 1 in p_shoUseLocalOnline gets the statement unchanged, with boolean
        ' literals left bare.
        If p_shoUseLocalOnline(m_shoUseDatabase) = 1 Then
            Exit Sub
        End If

        Do
            ' Searches an upper-cased copy, so True, true and TRUE all match, but the inserted
            ' text is always upper case. Only a single space between the operator and the word
            ' matches, so "=True" and "=  True" pass through unchanged. The loop ends because the
            ' inserted quote stops the same text from matching again.
            lngStringPosition = FindOutsideQuotes(m_strSQL, "= TRUE")
            If lngStringPosition > 0 Then
                ' Rewrites an unquoted boolean literal as a quoted upper-case string for the
                ' online databases. InStr is 1-based and the match is 6 characters long, so Right
                ' keeps Len - p - 5 characters. Example: "X = True;" is 9 characters and has p =
                ' 3. Left gives "X " and Right(1) gives ";", so the result is "X = 'TRUE';".
                m_strSQL = Strings.Left(m_strSQL, lngStringPosition - 1) & "= 'TRUE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngStringPosition - 5)
            End If
        Loop Until lngStringPosition = 0

        ' Catches TRUE that follows a comma directly, as in a VALUES list. Example: "VALUES ('a',
        ' True)" is 18 characters and has p = 12. Left(11) gives "VALUES ('a'" and Right(18 - 12 -
        ' 5 = 1) gives ")", so the result is "VALUES ('a', 'TRUE')".
        Do
            lngStringPosition = FindOutsideQuotes(m_strSQL, ", TRUE")
            If lngStringPosition > 0 Then
                ' Same rewrite for a value after a comma, as in a SET or VALUES list: ", True"
                ' becomes ", 'TRUE'".
                m_strSQL = Strings.Left(m_strSQL, lngStringPosition - 1) & ", 'TRUE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngStringPosition - 5)
            End If
        Loop Until lngStringPosition = 0

        Do
            lngStringPosition = FindOutsideQuotes(m_strSQL, "= FALSE")
            If lngStringPosition > 0 Then
                ' "= FALSE" is 7 characters, hence Len - p - 6. Example from CheckUsersLogged: in
                ' "WipeRow = False OR ..." p is 9. Positions 9 to 15 are replaced and everything
                ' after 15 is kept, giving "WipeRow = 'FALSE' OR ...".
                m_strSQL = Strings.Left(m_strSQL, lngStringPosition - 1) & "= 'FALSE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngStringPosition - 6)
            End If
        Loop Until lngStringPosition = 0

        ' ", FALSE" is 7 characters, so Right keeps Len - p - 6. Example: "VALUES (1, False)" is
        ' 17 characters and has p = 10. Left(9) gives "VALUES (1" and Right(1) gives ")", so the
        ' result is "VALUES (1, 'FALSE')".
        Do
            lngStringPosition = FindOutsideQuotes(m_strSQL, ", FALSE")
            If lngStringPosition > 0 Then
                m_strSQL = Strings.Left(m_strSQL, lngStringPosition - 1) & ", 'FALSE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngStringPosition - 6)
            End If
        Loop Until lngStringPosition = 0
        ' Each pass runs to the end before the next starts: TRUE after '=', TRUE after ',', FALSE
        ' after '=', FALSE after ',', then FALSE after '<>'. Text inserted by an earlier pass
        ' never matches a later one, because the word is now preceded by a quote.
        Do
            lngStringPosition = FindOutsideQuotes(m_strSQL, "<> FALSE")
            If lngStringPosition > 0 Then
                ' "<> FALSE" is 8 characters, hence Len - p - 7. The "= FALSE" pass above leaves
                ' it alone because the character before the space is ">", not "=".
                m_strSQL = Strings.Left(m_strSQL, lngStringPosition - 1) & "<> 'FALSE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngStringPosition - 7)
            End If
        Loop Until lngStringPosition = 0
    End Sub
    ''' <summary>
    ''' Same rewrite as OnlineSQL, but on m_strSQLUsersLogged, so the stale-session pass leaves
    ''' m_strSQL and m_strSQLTimerUser untouched. A change to the rewrite rules has to be made in
    ''' all three copies.
    ''' </summary>
    Private Sub OnlineSQLUsersLogged()
        Dim lngStringPosition As Long

        ' m_shoUseDatabase must already hold 1 to 5 here. WriteUsersLoggedOnline and
        ' ReadUsersLoggedOnline set it from m_shoDataBase on the line just before this call.
        If p_shoUseLocalOnline(m_shoUseDatabase) = 1 Then
            Exit Sub
        End If

        Do
            ' InStr over UCase makes the search case-insensitive. The returned 1-based position
            ' also indexes the original string, because UCase keeps the length the same.
            lngStringPosition = InStr(UCase(m_strSQLUsersLogged), "= TRUE")
            If lngStringPosition > 0 Then
                ' Example: "A = true AND B = 1" is 18 characters and has p = 3. Left(2) gives "A "
                ' and Right(18 - 3 - 5 = 10) gives " AND B = 1", so the result is "A = 'TRUE' AND
                ' B = 1". The lower-case true matched because the search runs on the upper-cased
                ' copy.
                m_strSQLUsersLogged = Strings.Left(m_strSQLUsersLogged, lngStringPosition - 1) & "= 'TRUE'" & Strings.Right(m_strSQLUsersLogged, Len(m_strSQLUsersLogged) - lngStringPosition - 5)
            End If
        Loop Until lngStringPosition = 0

        Do
            ' Catches TRUE written straight after ', ', as inside a VALUES list. After '=' the
            ' first loop has already handled it.
            lngStringPosition = InStr(UCase(m_strSQLUsersLogged), ", TRUE")
            If lngStringPosition > 0 Then
                m_strSQLUsersLogged = Strings.Left(m_strSQLUsersLogged, lngStringPosition - 1) & ", 'TRUE'" & Strings.Right(m_strSQLUsersLogged, Len(m_strSQLUsersLogged) - lngStringPosition - 5)
            End If
        Loop Until lngStringPosition = 0

        Do
            ' In CheckUsersLogged's select this loop rewrites the WipeRow test. The TodayDate,
            ' LoggedIn and OnlineID parts hold no boolean literal and pass through unchanged.
            lngStringPosition = InStr(UCase(m_strSQLUsersLogged), "= FALSE")
            If lngStringPosition > 0 Then
                m_strSQLUsersLogged = Strings.Left(m_strSQLUsersLogged, lngStringPosition - 1) & "= 'FALSE'" & Strings.Right(m_strSQLUsersLogged, Len(m_strSQLUsersLogged) - lngStringPosition - 6)
            End If
        Loop Until lngStringPosition = 0

        Do
            ' Len - p - 6 keeps everything after the 7-character match. For "(1, False)" with p =
            ' 3, Left(2) gives "(1" and Right(1) gives ")", so the result is "(1, 'FALSE')".
            lngStringPosition = InStr(UCase(m_strSQLUsersLogged), ", FALSE")
            If lngStringPosition > 0 Then
                m_strSQLUsersLogged = Strings.Left(m_strSQLUsersLogged, lngStringPosition - 1) & ", 'FALSE'" & Strings.Right(m_strSQLUsersLogged, Len(m_strSQLUsersLogged) - lngStringPosition - 6)
            End If
        Loop Until lngStringPosition = 0

        Do
            ' "<> FALSE" is 8 characters, hence Len - p - 7. For "A <> false", which is 10
            ' characters with p = 3, Left gives "A " and Right(0) gives "", so the text becomes "A
            ' <> 'FALSE'".
            lngStringPosition = InStr(UCase(m_strSQLUsersLogged), "<> FALSE")
            If lngStringPosition > 0 Then
                m_strSQLUsersLogged = Strings.Left(m_strSQLUsersLogged, lngStringPosition - 1) & "<> 'FALSE'" & Strings.Right(m_strSQLUsersLogged, Len(m_strSQLUsersLogged) - lngStringPosition - 7)
            End If
        Loop Until lngStringPosition = 0
    End Sub
    ''' <summary>
    ''' The copy for m_strSQLTimerUser, used only by WriteTimerUserOnline.
    ''' </summary>
    Private Sub OnlineSQLTimerUser()
        Dim lngStringPosition As Long

        ' The statement TimerUser_Tick builds sets only CurrentSigned and RecordStamp, both to
        ' quoted text. With that text none of the passes below finds a match, and it goes out as
        ' built, though each loop still scans it once.
        If p_shoUseLocalOnline(m_shoUseDatabase) = 1 Then
            Exit Sub
        End If

        Do
            lngStringPosition = InStr(UCase(m_strSQLTimerUser), "= TRUE")
            If lngStringPosition > 0 Then
                m_strSQLTimerUser = Strings.Left(m_strSQLTimerUser, lngStringPosition - 1) & "= 'TRUE'" & Strings.Right(m_strSQLTimerUser, Len(m_strSQLTimerUser) - lngStringPosition - 5)
            End If
        Loop Until lngStringPosition = 0

        Do
            lngStringPosition = InStr(UCase(m_strSQLTimerUser), ", TRUE")
            If lngStringPosition > 0 Then
                m_strSQLTimerUser = Strings.Left(m_strSQLTimerUser, lngStringPosition - 1) & ", 'TRUE'" & Strings.Right(m_strSQLTimerUser, Len(m_strSQLTimerUser) - lngStringPosition - 5)
            End If
        Loop Until lngStringPosition = 0

        Do
            lngStringPosition = InStr(UCase(m_strSQLTimerUser), "= FALSE")
            If lngStringPosition > 0 Then
                m_strSQLTimerUser = Strings.Left(m_strSQLTimerUser, lngStringPosition - 1) & "= 'FALSE'" & Strings.Right(m_strSQLTimerUser, Len(m_strSQLTimerUser) - lngStringPosition - 6)
            End If
        Loop Until lngStringPosition = 0

        Do
            lngStringPosition = InStr(UCase(m_strSQLTimerUser), ", FALSE")
            If lngStringPosition > 0 Then
                m_strSQLTimerUser = Strings.Left(m_strSQLTimerUser, lngStringPosition - 1) & ", 'FALSE'" & Strings.Right(m_strSQLTimerUser, Len(m_strSQLTimerUser) - lngStringPosition - 6)
            End If
        Loop Until lngStringPosition = 0
        Do
            lngStringPosition = InStr(UCase(m_strSQLTimerUser), "<> FALSE")
            If lngStringPosition > 0 Then
                m_strSQLTimerUser = Strings.Left(m_strSQLTimerUser, lngStringPosition - 1) & "<> 'FALSE'" & Strings.Right(m_strSQLTimerUser, Len(m_strSQLTimerUser) - lngStringPosition - 7)
            End If
        Loop Until lngStringPosition = 0
    End Sub
    ''' <summary>
    ''' The first tick comes 1 s after the timers start, then one every 60 s. Each tick writes a UTC
    ''' CurrentSigned for this user in every online database that has an OnlineID.
    ''' </summary>
    Private Sub TimerUser_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerUser.Tick
        Dim dtmDate As DateTime
        Dim strSQL As String

        ' Disabled during the work so a failing write, with its sleeps and MsgBox, cannot overlap
        ' the next tick.
        TimerUser.Enabled = False
        ' Setting Interval while the timer is disabled takes effect when it is enabled again at
        ' the end. Only the very first tick ran on the design-time interval.
        TimerUser.Interval = 60000

        ' One timestamp per tick, so all five databases get the same CurrentSigned.
        dtmDate = DateTime.UtcNow

        ' The field itself is the loop variable because WriteTimerUserOnline routes by it. After
        ' the loop it holds 6, so a later call that relies on m_shoDataBase must set it first.
        For m_shoDataBase = 1 To 5
            ' VB compares Nothing as an empty string, so a slot holding Nothing or "" is skipped.
            If p_strOnlineID(m_shoDataBase) > "" Then
                ' The date is put into the SQL as text in the current culture's format. At exactly
                ' midnight the time part is left out.
                strSQL = "UPDATE Users SET CurrentSigned = '" & dtmDate & "'"
                ' RecordStamp comes from a second clock read, so it can differ slightly from the
                ' CurrentSigned value that was taken once above.
                strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
                ' Doubling the quotes keeps a name with an apostrophe inside one SQL literal.
                strSQL = strSQL & " WHERE UserName = '" & Replace(p_strUserID(m_shoDataBase), "'", "''") & "'"
                strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(m_shoDataBase), "'", "''") & "';"

                ' Overwritten for each database, so a failure message names the line inside this
                ' loop, whichever database gave up.
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                ' Uses m_strSQLTimerUser so a statement built here cannot overwrite m_strSQL.
                m_strSQLTimerUser = strSQL
                ' WriteTimerUserOnline clears m_shoUseDatabase itself when it succeeds. The clear
                ' after this If matters only when that write gave up and returned early.
                WriteTimerUserOnline()
            End If
            ' Cleared so the next database is routed by m_shoDataBase again.
            m_shoUseDatabase = 0
        Next m_shoDataBase

        ' Re-enabled only after all five databases have been tried. Enabling restarts the count,
        ' so the 60 s run from the end of this tick rather than from its start.
        TimerUser.Enabled = True
    End Sub
    ''' <summary>
    ''' The first tick comes 20 s after the timers start, then one every 6 s. Each tick reads
    ''' SyncIDTable and publishes the sync totals. From the 13th tick on it checks whether SyncTime
    ''' is more than 3 minutes old, and if so kills every DranoRen process and starts a new one. Every
    ''' tick ends by writing RPTime and ShowSync.
    ''' </summary>
    Private Sub TimerSync_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerSync.Tick
        Dim dtmToday As Date
        Dim dtmSyncTime As Date
        ' lngByDays serves as the index over the process snapshot. The array is zero-based, hence
        ' the range 0 to GetUpperBound(0).
        Dim lngByDays As Long
        Dim lngMinutes As Long
        Dim aryProceses() As Process
        Dim strExe As String
        Dim strRecordStatusDown As String
        Dim strRecordStatusUp As String
        Dim lngTotalSyncDown As Long

        ' Disabled while working so a slow read, a Sleep or an open MsgBox cannot start a second
        ' tick. It is enabled again at the end.
        TimerSync.Enabled = False

        strRecordStatusDown = ""
        strRecordStatusUp = ""
        strExe = "DranoRen"

        ' The process list is taken before the read, which may sleep. The kills below act on this
        ' snapshot.
        aryProceses = Process.GetProcesses()
        ' Both start at Now. With no row or a blank SyncTime, dtmSyncTime stays Now, the check
        ' gives 0 minutes and nothing is restarted.
        dtmToday = Now
        dtmSyncTime = Now


        Dim strSyncHistory As String
        strSyncHistory = vbNullString

        ' All columns are read but only row 0 is ever used, so SyncIDTable is treated as a
        ' single-row table throughout this form.
        strSyncHistory = "SELECT SyncIDTable.* FROM SyncIDTable;"

        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If

        ' Three tries, each after a pause of twice p_shoTimer milliseconds. After the last failure
        ' only a message is shown and the tick carries on.
        Try
            ' A new adapter is built for each try. Fill opens m_ConnectionW itself if it is closed
            ' and closes it again afterwards; if it is already open, Fill leaves it open.
            m_daDataAdapterSync99 = New OleDbDataAdapter(strSyncHistory, m_ConnectionW)
            ' Emptied before every Fill because Fill adds rows. After three failures the table is
            ' empty and Rows.Count below is 0.
            m_recSelectSync99.Clear()
            m_daDataAdapterSync99.Fill(m_recSelectSync99)
        Catch exSQL As Exception
            ' No reconnect check runs between these tries, unlike in the writers. Each retry only
            ' builds a fresh adapter on the same connection after the pause.
            Threading.Thread.Sleep(p_shoTimer * 2)
            Try
                m_daDataAdapterSync99 = New OleDbDataAdapter(strSyncHistory, m_ConnectionW)
                m_recSelectSync99.Clear()
                m_daDataAdapterSync99.Fill(m_recSelectSync99)
            Catch ex As Exception
                Threading.Thread.Sleep(p_shoTimer * 2)
                Try
                    m_daDataAdapterSync99 = New OleDbDataAdapter(strSyncHistory, m_ConnectionW)
                    m_recSelectSync99.Clear()
                    m_daDataAdapterSync99.Fill(m_recSelectSync99)
                Catch exbug As Exception
                    ' Shown with the default OK button. The tick goes on only after it is
                    ' dismissed, with m_recSelectSync99 empty, so the totals below fall back as
                    ' described there.
                    MsgBox("Unable to Read Sync times in TimerSync Tick Event")
                End Try
            End Try
        End Try

        Dim strSyncTimes As String

        ' Only Rows(0) is read. Any further rows in SyncIDTable are ignored by every use in this
        ' tick.
        If m_recSelectSync99.Rows.Count > 0 Then
            strSyncTimes = Trim(m_recSelectSync99.Rows(0).Item("TotalSyncDown").ToString)
            ' Val reads the leading number and gives 0 for blank text, so an empty TotalSyncDown
            ' shows as 0.
            lngTotalSyncDown = Val(strSyncTimes)
            strSyncTimes = Trim(m_recSelectSync99.Rows(0).Item("TotalSyncUp").ToString)
            ' p_lngTotalSyncUp is only updated when a row exists, so it keeps its last value
            ' otherwise, while the down total falls back to 0.
            p_lngTotalSyncUp = Val(strSyncTimes)

            ' The two status texts read here are used only in the restart message further down.
            strSyncTimes = Trim(m_recSelectSync99.Rows(0).Item("SyncTime").ToString)
            strRecordStatusDown = Trim(m_recSelectSync99.Rows(0).Item("RecordStatusDown").ToString)
            strRecordStatusUp = Trim(m_recSelectSync99.Rows(0).Item("RecordStatusUp").ToString)

            If strSyncTimes > "" Then
                ' Implicit conversion under Option Strict Off, parsed with the current culture, so
                ' SyncTime must be stored in a form that culture can read.
                dtmSyncTime = strSyncTimes
            End If
        End If
        ' Only the text is built here, and the form sets no label of its own. The two strings are
        ' stored in globals.
        p_strlblRecord = "Total: Sync Down from Online: " & lngTotalSyncDown

        p_strlblSyncUp = "Total: Sync Up to Online: " & p_lngTotalSyncUp

        ' Counts ticks and stops at 15 so the Short stays small. Once it reaches 13 the check
        ' below runs on every tick until a restart resets it.
        If m_shoAldenia < 15 Then
            m_shoAldenia = m_shoAldenia + 1
        End If

        ' The first check is on tick 13, about 20 s + 12 × 6 s = 92 s after the timers start.
        ' After a restart it takes 13 more ticks, about 78 s, before the next check. These times
        ' leave out the time each tick spends working.
        If m_shoAldenia > 12 Then

            ' Loads p_shoUseLO(1..5) from SyncIDTable. Until this runs the globals keep the zeros
            ' set in DoOnShown. With no row they keep their last values.
            If m_recSelectSync99.Rows.Count > 0 Then
                strSyncTimes = Trim(m_recSelectSync99.Rows(0).Item("pw_shoUseLO1s").ToString)
                ' Val returns a Double. Option Strict Off lets the assignment convert it to the
                ' element type of p_shoUseLO, so '1' gives 1, and blank text or text that does not
                ' start with a number gives 0.
                p_shoUseLO(1) = Val(strSyncTimes)
                strSyncTimes = Trim(m_recSelectSync99.Rows(0).Item("pw_shoUseLO2s").ToString)
                p_shoUseLO(2) = Val(strSyncTimes)
                strSyncTimes = Trim(m_recSelectSync99.Rows(0).Item("pw_shoUseLO3s").ToString)
                p_shoUseLO(3) = Val(strSyncTimes)
                strSyncTimes = Trim(m_recSelectSync99.Rows(0).Item("pw_shoUseLO4s").ToString)
                p_shoUseLO(4) = Val(strSyncTimes)
                strSyncTimes = Trim(m_recSelectSync99.Rows(0).Item("pw_shoUseLO5s").ToString)
                p_shoUseLO(5) = Val(strSyncTimes)
            End If

            Try
                ' The minutes run from SyncTime to the local Now, so SyncTime must be stored in
                ' local time. Example: SyncTime 10:00:00 with now 10:05:00 gives 5, which
                ' restarts; 10:02:00 gives 2, which does not.
                lngMinutes = DateAndTime.DateDiff(DateInterval.Minute, dtmSyncTime, dtmToday, FirstDayOfWeek.Sunday, FirstWeekOfYear.Jan1)
            Catch ex As Exception
                ' A failed difference counts as stale: 4 is above the threshold of 3.
                lngMinutes = 4
            End Try

            ' The test is strictly greater than 3, so exactly 3 minutes does not restart. A
            ' SyncTime later than now gives a negative count and never restarts.
            If lngMinutes > 3 Then
                ' ProcessName has no ".exe" extension. Every matching process is killed, not only
                ' the first.
                For lngByDays = 0 To aryProceses.GetUpperBound(0)
                    If aryProceses(lngByDays).ProcessName = strExe Then
                        aryProceses(lngByDays).Kill()
                    End If
                Next lngByDays
                ' Kill returns without waiting for the process to end, so this pause gives it time
                ' to go before a new copy starts.
                Threading.Thread.Sleep(p_shoTimer)

                ' Restarts the 13-tick wait so the new DranoRen has time to write a fresh SyncTime
                ' before it is judged again.
                m_shoAldenia = 0

                ' This If and the next are mutually exclusive, so exactly one of them runs.
                ' p_shoBrisanixTest chooses between the two executable paths.
                If p_strCompanyID <> p_strBrisanixID Then
                    ' Each start has its own Try. A missing executable shows a message, and the
                    ' tick still goes on to the RPTime write and re-enables itself.
                    Try
                        ' Zero picks the first executable path; any other value picks the second.
                        If p_shoBrisanixTest = 0 Then
                            System.Diagnostics.Process.Start("C:\DraraFen\Application\Application Files\DranoRen_1_0_0_0\DranoRen.exe")
                        Else
                            System.Diagnostics.Process.Start("C:\VB Projects\DranoRen\bin\Debug\DranoRen.exe")
                        End If
                    Catch ex As Exception
                        MsgBox("There was an error starting DranoRen.exe. Please contact customer support!", MsgBoxStyle.Information)
                    End Try
                End If

                ' When the two company IDs are equal, the restart message lists the minute count,
                ' both times and both status texts before the relaunch.
                If p_strCompanyID = p_strBrisanixID Then
                    ' The MsgBox is modal, so the relaunch below waits until it is dismissed.
                    ' TimerSync stays disabled meanwhile.
                    MsgBox("Brisanix - " & "DranoRen stopped responding and is now restarting.   " & "lngMinutes = " & lngMinutes & "      dteSyncTime = " & dtmSyncTime & "     dteToday = " & dtmToday & "      strRecordStatusDown = " & strRecordStatusDown & "      strRecordStatusUp = " & strRecordStatusUp)
                    Try
                        ' This branch always starts the second of the two paths used above,
                        ' whatever p_shoBrisanixTest holds.
                        System.Diagnostics.Process.Start("C:\VB Projects\DranoRen\bin\Debug\DranoRen.exe")
                    Catch ex As Exception
                        MsgBox("There was an error starting DranoRen.exe. Please contact customer support!", MsgBoxStyle.Information)
                    End Try

                End If
            End If
        End If

        Dim dtmTime As DateTime
        ' Taken after any kill, sleep and restart, so RPTime marks the end of this tick's work
        ' rather than its start.
        dtmTime = Now

        ' RPTime uses the local Now, unlike the UTC stamps written to Users.
        strSyncHistory = "UPDATE SyncIDTable SET RPTime = '" & dtmTime & "'"
        ' A Boolean concatenates as True or False. WriteTimerSyncW sends it without rewriting.
        strSyncHistory = strSyncHistory & ", ShowSync = " & p_blnShowSync & ";"

        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()

        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If
        m_strSQLTimerSync = strSyncHistory
        WriteTimerSyncW()

        ' The show request is passed on once. It is cleared even if the write above gave up, so
        ' the next tick sends False unless something sets it again.
        p_blnShowSync = False

        ' After the first 20 s wait, ticks come every 6 s.
        TimerSync.Interval = 6000
        ' Enabling again restarts the count, so the gap between ticks is 6 s plus the time this
        ' tick spent working.
        TimerSync.Enabled = True
    End Sub
    ''' <summary>
    ''' For each online database, signs out users whose SignOutTime has passed and clears their
    ''' record locks. TodayDate is stamped before the select because the select compares TodayDate
    ''' with SignOutTime.
    ''' </summary>
    Private Sub CheckUsersLogged()
        Dim strSQL As String
        Dim dtmDate As Date
        Dim strTodayDate As String
        Dim lngCounter As Long
        Dim shoCounter As Short
        Dim strUserName As String

        ' Cursor.Current lasts only until the message loop runs again. The wait cursor therefore
        ' shows while this method blocks, and it is set back by hand at the end.
        Cursor.Current = Cursors.WaitCursor

        strTodayDate = ""

        ' One UTC instant is taken before both loops. Every database's sign-out test compares
        ' against this stamp, not against the time each statement happens to run.
        dtmDate = DateTime.UtcNow

        For m_shoDataBase = 1 To 5
            If p_strOnlineID(m_shoDataBase) > "" Then
                ' Stamps every row with this OnlineID, not just the current user, so every user is
                ' compared against the same UTC time.
                strSQL = "UPDATE Users SET TodayDate = '" & dtmDate & "'"
                strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
                strSQL = strSQL & " WHERE OnlineID = '" & Replace(p_strOnlineID(m_shoDataBase), "'", "''") & "';"

                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQLUsersLogged = strSQL
                ' WriteUsersLoggedOnline has no local branch, so the TodayDate stamp always
                ' targets the online connection for m_shoDataBase.
                WriteUsersLoggedOnline()
            End If
            ' Same reason as at the start of FormClosed: a write that gave up leaves
            ' m_shoUseDatabase set. It is cleared here so the next database is routed by
            ' m_shoDataBase again.
            m_shoUseDatabase = 0
        Next m_shoDataBase

        ' Starts only after TodayDate has been written in all five databases. Each select below
        ' therefore compares against the stamp from the first loop.
        For m_shoDataBase = 1 To 5
            If p_strOnlineID(m_shoDataBase) > "" Then
                ' Only rows still LoggedIn = 'Yes' and not wiped are taken; a NULL WipeRow counts
                ' as not wiped. For online databases OnlineSQLUsersLogged turns "WipeRow = False"
                ' into "WipeRow = 'FALSE'".
                strSQL = "SELECT UserName FROM Users WHERE"
                strSQL = strSQL & " TodayDate > SignOutTime"
                strSQL = strSQL & " AND LoggedIn = 'Yes'"
                ' The parentheses keep the OR inside the WipeRow test. Without them, AND would
                ' bind first, and a row with a NULL WipeRow would match on OnlineID alone,
                ' whatever its TodayDate and LoggedIn.
                strSQL = strSQL & " AND (WipeRow = False OR WipeRow IS NULL)"
                strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(m_shoDataBase), "'", "''") & "';"

                m_strSQLUsersLogged = strSQL
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                ' Sends the result to m_recSelectU. The read empties it first and resets
                ' m_strWhichRead afterwards.
                m_strWhichRead = "U"
                ReadUsersLoggedOnline()

                ' After a read that failed three times the table holds no rows, so nobody in that
                ' database is signed out on this pass. The next pass, 14.5 minutes later, tries
                ' again.
                If m_recSelectU.Rows.Count > 0 Then
                    ' lngCounter is a Long used as a row index. Option Strict Off lets Rows
                    ' convert it to the Integer index it takes.
                    For lngCounter = 0 To m_recSelectU.Rows.Count - 1
                        ' Each user is signed out by name within this OnlineID, then their locks
                        ' in six tables are cleared.
                        strUserName = Trim(m_recSelectU.Rows(lngCounter).Item("UserName").ToString)

                        strSQL = "UPDATE Users SET LoggedIn = 'No'"
                        strSQL = strSQL & ", RecordStamp = '" & Now.ToUniversalTime & "'"
                        ' The name comes back from the database and goes into SQL text again, so
                        ' its apostrophes are doubled once more here.
                        strSQL = strSQL & " WHERE UserName = '" & Replace(strUserName, "'", "''") & "'"
                        strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(m_shoDataBase), "'", "''") & "';"

                        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        m_strSQLUsersLogged = strSQL
                        WriteUsersLoggedOnline()

                        'Remove locks this user may have put on tables
                        For shoCounter = 1 To 6
                            ' These lock clears leave RecordStamp unchanged, unlike the ones in
                            ' FormClosed.
                            Select Case shoCounter
                                Case 1
                                    ' The WHERE uses the signed-out user's name, so only the marks
                                    ' set under that name within this OnlineID are removed.
                                    strSQL = "UPDATE Creditors SET WhoOpened = '' WHERE WhoOpened = '" & Replace(strUserName, "'", "''") & "'"
                                    strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(m_shoDataBase), "'", "''") & "';"

                                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                                    m_strSQLUsersLogged = strSQL
                                    WriteUsersLoggedOnline()
                                Case 2
                                    strSQL = "UPDATE Debtors SET WhoOpened = '' WHERE WhoOpened = '" & Replace(strUserName, "'", "''") & "'"
                                    strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(m_shoDataBase), "'", "''") & "';"

                                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                                    m_strSQLUsersLogged = strSQL
                                    WriteUsersLoggedOnline()
                                Case 3
                                    strSQL = "UPDATE Judgment SET WhoOpened = '' WHERE WhoOpened = '" & Replace(strUserName, "'", "''") & "'"
                                    strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(m_shoDataBase), "'", "''") & "';"

                                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                                    m_strSQLUsersLogged = strSQL
                                    WriteUsersLoggedOnline()
                                Case 4
                                    strSQL = "UPDATE Courts_Sheriffs SET WhoOpened = '' WHERE WhoOpened = '" & Replace(strUserName, "'", "''") & "'"
                                    strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(m_shoDataBase), "'", "''") & "';"

                                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                                    m_strSQLUsersLogged = strSQL
                                    WriteUsersLoggedOnline()
                                Case 5
                                    strSQL = "UPDATE Garnishees SET WhoOpened = '' WHERE WhoOpened = '" & Replace(strUserName, "'", "''") & "'"
                                    strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(m_shoDataBase), "'", "''") & "';"

                                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                                    m_strSQLUsersLogged = strSQL
                                    WriteUsersLoggedOnline()
                                Case 6
                                    strSQL = "UPDATE OtherAddresses SET WhoOpened = '' WHERE WhoOpened = '" & Replace(strUserName, "'", "''") & "'"
                                    strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(m_shoDataBase), "'", "''") & "';"

                                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                                    m_strSQLUsersLogged = strSQL
                                    WriteUsersLoggedOnline()

                                ' shoCounter runs from 1 to 6 and each value has its own case, so
                                ' this branch is never taken.
                                Case Else
                            End Select
                        Next shoCounter
                    Next lngCounter
                End If
            End If
            ' Cleared for the same reason after the read and the sign-out writes for this
            ' database.
            m_shoUseDatabase = 0
        Next m_shoDataBase

        ' Set back after both loops. A reconnect prompt in between also resets the cursor before
        ' it asks, and sets WaitCursor again after a Yes.
        Cursor.Current = Cursors.Default
    End Sub
    ''' <summary>
    ''' Opens or reopens the local m_Connection. Nine failures are retried silently, then every
    ''' further failure shows a Yes/No prompt. Yes keeps retrying; No sets both skip flags and
    ''' closes this form.
    ''' </summary>
    Private Sub GetConnection()
        Dim shoCounter As Short

        ' On Error with Resume forms a retry loop. Each failure re-runs the statement that failed,
        ' Close or Open, with no pause between tries.
        On Error GoTo L0

        ' Open works only from the Closed state, so a Broken connection is closed here and then
        ' opened by the next check.
        If m_Connection.State = ConnectionState.Broken Then
            m_Connection.Close()
        End If
        ' Unlike the online connections, the string built when the form was created is reused, so
        ' later changes to the globals are not picked up.
        If m_Connection.State = ConnectionState.Closed Then
            m_Connection.Open()
        End If
        ' The cursor is set back only on success, and again before the prompt. A Yes answer turns
        ' it into WaitCursor while the retries go on.
        Cursor.Current = Cursors.Default
        Exit Sub
' shoCounter starts at 0 on every call, so failures 1 to 9 retry silently and the 10th raises the
' prompt. The counter is not reset after a Yes, so every later failure in the same call prompts at
' once.
L0:
        shoCounter = shoCounter + 1
        If shoCounter < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default
        ' The message names the local data file and this form, so a user's report shows which
        ' connection could not be opened.
        Dim strMessage As String = "Your local server is busy (DraraFenData.mdb - Shut Down). Do you want to try to reconnect?"
        Dim strTitle As String
        Dim eStyle As MsgBoxStyle

        eStyle = MsgBoxStyle.YesNo Or MsgBoxStyle.Critical
        strTitle = "Server Busy - Retry?"

        ' MsgBox is modal. This routine, and the write or read that called it, waits for the
        ' answer.
        Dim response As MsgBoxResult = MsgBox(strMessage, eStyle, strTitle)
        If response = MsgBoxResult.No Then

            MsgBox("You have failed to connect to your local database (DraraFenData.mdb - Shut Down). DraraFen will now close.", MsgBoxStyle.Critical)
            ' Both skip flags are set before Close so that FormClosed neither signs out nor writes
            ' SyncIDTable. It goes straight to Application.Exit.
            p_shoSkipShutDown = 1
            m_shoSkipShutDown = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            ' Yes resumes the failing statement, so the user can keep retrying for as long as they
            ' answer Yes.
            Resume
        End If
    End Sub
    ''' <summary>
    ''' Open or reopen online database 1 with nine silent retries, then a Yes/No prompt. No sets
    ''' both skip flags and closes this form.
    ''' </summary>
    Private Sub GetConnectionDB1()
        Dim shoCounter As Short

        ' Active for the whole routine. An error in Close, in the string assignment or in Open
        ' jumps to L0, with the count kept in shoCounter.
        On Error GoTo L0

        If m_ConnectionDB1.State = ConnectionState.Broken Then
            m_ConnectionDB1.Close()
        End If
        If m_ConnectionDB1.State = ConnectionState.Closed Then
            ' The connection string is reloaded from p_strOnlinePathDB(1) on every reopen, so a
            ' changed path takes effect here. It can only be assigned while the connection is
            ' closed, which the check above guarantees.
            m_ConnectionDB1.ConnectionString = p_strOnlinePathDB(1)
            ' Open runs only from Closed. On success the routine leaves by Exit Sub and never
            ' reaches the handler.
            m_ConnectionDB1.Open()
        End If
        Exit Sub
' Reached from any of the three statements above. The first nine failures go straight back through
' Resume without a pause.
L0:
        shoCounter = shoCounter + 1
        If shoCounter < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default

        Dim strMessage As String = "Online server is busy (DB1 - Shut Down). Do you want to try to reconnect?"
        Dim strTitle As String
        Dim eStyle As MsgBoxStyle

        eStyle = MsgBoxStyle.YesNo Or MsgBoxStyle.Critical
        strTitle = "Server Busy - Retry?"

        ' Yes and No are the only buttons, so any answer other than No resumes the failing
        ' statement.
        Dim response As MsgBoxResult = MsgBox(strMessage, eStyle, strTitle)
        If response = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen (DB1 - Shut Down)", MsgBoxStyle.Critical)
            p_shoSkipShutDown = 1
            m_shoSkipShutDown = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            ' Resume runs the failing statement again without repeating the state checks before
            ' it. If Open failed, only Open is retried, against the string that was just assigned.
            Resume
        End If
    End Sub
    ''' <summary>
    ''' Same retry and prompt as GetConnectionDB1, for online database 2 and p_strOnlinePathDB(2).
    ''' </summary>
    Private Sub GetConnectionDB2()
        Dim shoCounter As Short

        On Error GoTo L0

        If m_ConnectionDB2.State = ConnectionState.Broken Then
            m_ConnectionDB2.Close()
        End If
        If m_ConnectionDB2.State = ConnectionState.Closed Then
            m_ConnectionDB2.ConnectionString = p_strOnlinePathDB(2)
            ' If Open fails after the string was assigned, Resume repeats only Open, so the same
            ' string is used for all remaining tries in this call.
            m_ConnectionDB2.Open()
        End If
        Exit Sub
L0:
        shoCounter = shoCounter + 1
        If shoCounter < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default

        ' Each online helper names its own slot, DB1 to DB5, in the prompt, so the user and any
        ' report can tell which database failed to open.
        Dim strMessage As String = "Online server is busy (DB2 - Shut Down). Do you want to try to reconnect?"
        Dim strTitle As String
        Dim eStyle As MsgBoxStyle

        eStyle = MsgBoxStyle.YesNo Or MsgBoxStyle.Critical
        strTitle = "Server Busy - Retry?"

        Dim response As MsgBoxResult = MsgBox(strMessage, eStyle, strTitle)
        If response = MsgBoxResult.No Then
            ' After No, the message asks for an internet connection, and the same two skip flags
            ' are set as in the local helper before the form closes.
            MsgBox("You need an internet connection to run DraraFen (DB2 - Shut Down)", MsgBoxStyle.Critical)
            p_shoSkipShutDown = 1
            m_shoSkipShutDown = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If
    End Sub
    ''' <summary>
    ''' Same retry and prompt as GetConnectionDB1, for online database 3.
    ''' </summary>
    Private Sub GetConnectionDB3()
        Dim shoCounter As Short

        On Error GoTo L0

        If m_ConnectionDB3.State = ConnectionState.Broken Then
            m_ConnectionDB3.Close()
        End If
        If m_ConnectionDB3.State = ConnectionState.Closed Then
            m_ConnectionDB3.ConnectionString = p_strOnlinePathDB(3)
            m_ConnectionDB3.Open()
        End If
        Exit Sub
L0:
        shoCounter = shoCounter + 1
        If shoCounter < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default
        Dim strMessage As String = "Online server is busy (DB3 - Shut Down). Do you want to try to reconnect?"
        Dim strTitle As String
        Dim eStyle As MsgBoxStyle

        eStyle = MsgBoxStyle.YesNo Or MsgBoxStyle.Critical
        strTitle = "Server Busy - Retry?"

        Dim response As MsgBoxResult = MsgBox(strMessage, eStyle, strTitle)
        If response = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen (DB3 - Shut Down)", MsgBoxStyle.Critical)
            p_shoSkipShutDown = 1
            m_shoSkipShutDown = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If
    End Sub
    ''' <summary>
    ''' Same retry and prompt as GetConnectionDB1, for online database 4.
    ''' </summary>
    Private Sub GetConnectionDB4()
        Dim shoCounter As Short

        On Error GoTo L0

        If m_ConnectionDB4.State = ConnectionState.Broken Then
            m_ConnectionDB4.Close()
        End If
        If m_ConnectionDB4.State = ConnectionState.Closed Then
            m_ConnectionDB4.ConnectionString = p_strOnlinePathDB(4)
            m_ConnectionDB4.Open()
        End If
        Exit Sub
L0:
        shoCounter = shoCounter + 1
        If shoCounter < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default
        Dim strMessage As String = "Online server is busy (DB4 - Shut Down). Do you want to try to reconnect?"
        Dim strTitle As String
        Dim eStyle As MsgBoxStyle

        eStyle = MsgBoxStyle.YesNo Or MsgBoxStyle.Critical
        strTitle = "Server Busy - Retry?"

        Dim response As MsgBoxResult = MsgBox(strMessage, eStyle, strTitle)
        If response = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen (DB4 - Shut Down)", MsgBoxStyle.Critical)
            p_shoSkipShutDown = 1
            m_shoSkipShutDown = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If
    End Sub
    ''' <summary>
    ''' Same retry and prompt as GetConnectionDB1, for online database 5.
    ''' </summary>
    Private Sub GetConnectionDB5()
        Dim shoCounter As Short

        On Error GoTo L0

        If m_ConnectionDB5.State = ConnectionState.Broken Then
            m_ConnectionDB5.Close()
        End If
        If m_ConnectionDB5.State = ConnectionState.Closed Then
            m_ConnectionDB5.ConnectionString = p_strOnlinePathDB(5)
            m_ConnectionDB5.Open()
        End If
        Exit Sub
L0:
        shoCounter = shoCounter + 1
        If shoCounter < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default
        Dim strMessage As String = "Online server is busy (DB5 - Shut Down). Do you want to try to reconnect?"
        Dim strTitle As String
        Dim eStyle As MsgBoxStyle

        eStyle = MsgBoxStyle.YesNo Or MsgBoxStyle.Critical
        strTitle = "Server Busy - Retry?"

        Dim response As MsgBoxResult = MsgBox(strMessage, eStyle, strTitle)
        If response = MsgBoxResult.No Then
            MsgBox("You need an internet connection to run DraraFen (DB5 - Shut Down)", MsgBoxStyle.Critical)
            p_shoSkipShutDown = 1
            m_shoSkipShutDown = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If
    End Sub
    ''' <summary>
    ''' Open or reopen the SyncIDTable connection with the same retry and prompt. The connection
    ''' string is the one fixed when the form was created.
    ''' </summary>
    Private Sub GetConnectionW()
        Dim shoCounter As Short

        ' Same retry pattern as the other helpers. Every SyncIDTable read and write depends on
        ' this connection, so a No here closes the form even when the online connections are open.
        On Error GoTo L0

        If m_ConnectionW.State = ConnectionState.Broken Then
            m_ConnectionW.Close()
        End If
        ' No connection string is reassigned here, unlike GetConnectionDB1 to 5.
        If m_ConnectionW.State = ConnectionState.Closed Then
            m_ConnectionW.Open()
        End If

        Cursor.Current = Cursors.Default
        Exit Sub
L0:
        shoCounter = shoCounter + 1
        If shoCounter < 10 Then
            Resume
        End If

        Cursor.Current = Cursors.Default
        ' The prompt calls this the local server, as GetConnection does for m_Connection, but the
        ' final message names a different data file.
        Dim strMessage As String = "Your local server is busy. Do you want to try to reconnect?"
        Dim strTitle As String
        Dim eStyle As MsgBoxStyle

        eStyle = MsgBoxStyle.YesNo Or MsgBoxStyle.Critical
        strTitle = "Server Busy - Retry?"

        Dim response As MsgBoxResult = MsgBox(strMessage, eStyle, strTitle)
        If response = MsgBoxResult.No Then
            MsgBox("You have failed to connect to your local database (DraraFenW.mdb - Shutdown Screen). DraraFen will now close.", MsgBoxStyle.Critical)
            p_shoSkipShutDown = 1
            m_shoSkipShutDown = 1
            Me.Close()
        Else
            Cursor.Current = Cursors.WaitCursor
            Resume
        End If
    End Sub
    ''' <summary>
    ''' Runs m_strSQL with up to two retries. The target is m_shoUseDatabase, or m_shoDataBase when
    ''' that is 0. The valid range is 1 to 5: m_shoUseLO has indexes 0 to 5 and the Select below has
    ''' cases 1 to 5 only.
    ''' </summary>
    Private Sub WriteData()
        ' Zero means no override. If m_shoDataBase is also 0 the value stays 0, and the Select
        ' below has no case for it.
        If m_shoUseDatabase = 0 Then
            m_shoUseDatabase = m_shoDataBase
        End If
        ' A 1 in m_shoUseLO for this database sends the statement to m_Connection as written.
        ' Otherwise it is rewritten by OnlineSQL and sent to the matching online connection.
        If m_shoUseLO(m_shoUseDatabase) = 1 Then
            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                GetConnection()
            End If
            m_command.CommandText = m_strSQL
            Try
                ' ExecuteNonQuery returns the affected row count. An UPDATE that matches no row
                ' still succeeds with 0 and is not retried.
                m_lngReturn = m_command.ExecuteNonQuery
            Catch ex As Exception
                ' Each retry waits twice p_shoTimer milliseconds. It reopens the connection only
                ' if it is Closed or Broken; an error on an open connection just repeats the same
                ' statement.
                Threading.Thread.Sleep(p_shoTimer * 2)
                If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                    GetConnection()
                End If
                Try
                    m_lngReturn = m_command.ExecuteNonQuery
                Catch exSQL As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                        GetConnection()
                    End If
                    Try
                        m_lngReturn = m_command.ExecuteNonQuery
                    Catch exbug As Exception
                        ' After the third failure the message shows the statement and the line
                        ' stored in m_strErrorLine, and the statement is dropped.
                        MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exbug.Message & "    " & exbug.StackTrace & "    " & exbug.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@valrero. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                        ' Leaves without the reset at the end of the method, so m_shoUseDatabase
                        ' keeps this database number. Callers that loop over databases clear it
                        ' themselves.
                        Exit Sub
                    End Try
                End Try
            End Try
        Else
            ' The rewrite happens once, before the Select. All three tries against the chosen
            ' online connection then run the same quoted text.
            OnlineSQL()
            Select Case m_shoUseDatabase
                Case 1
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        GetConnectionDB1()
                    End If
                    m_commandDB1.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB1.ExecuteNonQuery
                    Catch ex As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                            GetConnectionDB1()
                        End If
                        Try
                            m_lngReturn = m_commandDB1.ExecuteNonQuery
                        Catch exSQL As Exception
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                                GetConnectionDB1()
                            End If
                            Try
                                m_lngReturn = m_commandDB1.ExecuteNonQuery
                            Catch exbug As Exception
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exbug.Message & "    " & exbug.StackTrace & "    " & exbug.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@valrero. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                Exit Sub
                            End Try
                        End Try
                    End Try
                ' Cases 2 to 5 repeat case 1 with their own connection, command and
                ' GetConnectionDB helper. Only those three objects differ between the cases.
                Case 2
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                        GetConnectionDB2()
                    End If
                    m_commandDB2.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB2.ExecuteNonQuery
                    Catch ex As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                            GetConnectionDB2()
                        End If
                        Try
                            m_lngReturn = m_commandDB2.ExecuteNonQuery
                        Catch exSQL As Exception
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                                GetConnectionDB2()
                            End If
                            Try
                                m_lngReturn = m_commandDB2.ExecuteNonQuery
                            Catch exbug As Exception
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exbug.Message & "    " & exbug.StackTrace & "    " & exbug.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@valrero. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                Exit Sub
                            End Try
                        End Try
                    End Try
                Case 3
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                        GetConnectionDB3()
                    End If
                    m_commandDB3.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB3.ExecuteNonQuery
                    Catch ex As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                            GetConnectionDB3()
                        End If
                        Try
                            m_lngReturn = m_commandDB3.ExecuteNonQuery
                        Catch exSQL As Exception
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                                GetConnectionDB3()
                            End If
                            Try
                                m_lngReturn = m_commandDB3.ExecuteNonQuery
                            Catch exbug As Exception
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exbug.Message & "    " & exbug.StackTrace & "    " & exbug.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@valrero. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                Exit Sub
                            End Try
                        End Try
                    End Try
                Case 4
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                        GetConnectionDB4()
                    End If
                    m_commandDB4.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB4.ExecuteNonQuery
                    Catch ex As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                            GetConnectionDB4()
                        End If
                        Try
                            m_lngReturn = m_commandDB4.ExecuteNonQuery
                        Catch exSQL As Exception
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                                GetConnectionDB4()
                            End If
                            Try
                                m_lngReturn = m_commandDB4.ExecuteNonQuery
                            Catch exbug As Exception
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exbug.Message & "    " & exbug.StackTrace & "    " & exbug.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@valrero. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                Exit Sub
                            End Try
                        End Try
                    End Try
                Case 5
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                        GetConnectionDB5()
                    End If
                    m_commandDB5.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB5.ExecuteNonQuery
                    Catch ex As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                            GetConnectionDB5()
                        End If
                        Try
                            m_lngReturn = m_commandDB5.ExecuteNonQuery
                        Catch exSQL As Exception
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                                GetConnectionDB5()
                            End If
                            Try
                                m_lngReturn = m_commandDB5.ExecuteNonQuery
                            Catch exbug As Exception
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exbug.Message & "    " & exbug.StackTrace & "    " & exbug.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@valrero. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                Exit Sub
                            End Try
                        End Try
                    End Try
                ' A value outside 1 to 5 lands here, and nothing is executed and no message is
                ' shown.
                Case Else

            End Select
        End If

        ' Resets routing so the next call follows m_shoDataBase again.
        m_shoUseDatabase = 0
    End Sub
    ''' <summary>
    ''' Same as WriteData but for m_strSQLUsersLogged, rewritten by OnlineSQLUsersLogged on the
    ''' online branch.
    ''' </summary>
    Private Sub WriteUsersLoggedData()
        If m_shoUseDatabase = 0 Then
            m_shoUseDatabase = m_shoDataBase
        End If
        ' The local branch sends m_strSQLUsersLogged, unrewritten, to the same m_command that
        ' WriteData uses. Only CommandText tells the two apart.
        If m_shoUseLO(m_shoUseDatabase) = 1 Then
            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                GetConnection()
            End If
            m_command.CommandText = m_strSQLUsersLogged
            Try
                m_lngReturn = m_command.ExecuteNonQuery
            Catch ex As Exception
                Threading.Thread.Sleep(p_shoTimer * 2)
                If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                    GetConnection()
                End If
                Try
                    m_lngReturn = m_command.ExecuteNonQuery
                Catch exSQL As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                        GetConnection()
                    End If
                    Try
                        m_lngReturn = m_command.ExecuteNonQuery
                    Catch exbug As Exception
                        MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exbug.Message & "    " & exbug.StackTrace & "    " & exbug.Source & "    " & vbCrLf & "    m_strSQLUsersLogged = " & m_strSQLUsersLogged & "       Please contact support at support@valrero. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                        Exit Sub
                    End Try
                End Try
            End Try
        Else
            OnlineSQLUsersLogged()
            Select Case m_shoUseDatabase
                Case 1
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        GetConnectionDB1()
                    End If
                    m_commandDB1.CommandText = m_strSQLUsersLogged
                    Try
                        m_lngReturn = m_commandDB1.ExecuteNonQuery
                    Catch ex As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                            GetConnectionDB1()
                        End If
                        Try
                            m_lngReturn = m_commandDB1.ExecuteNonQuery
                        Catch exSQL As Exception
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                                GetConnectionDB1()
                            End If
                            Try
                                m_lngReturn = m_commandDB1.ExecuteNonQuery
                            Catch exbug As Exception
                                ' The message shows m_strSQLUsersLogged as it was sent, with
                                ' booleans already quoted by OnlineSQLUsersLogged.
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exbug.Message & "    " & exbug.StackTrace & "    " & exbug.Source & "    " & vbCrLf & "    m_strSQLUsersLogged = " & m_strSQLUsersLogged & "       Please contact support at support@valrero. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                Exit Sub
                            End Try
                        End Try
                    End Try
                Case 2
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                        GetConnectionDB2()
                    End If
                    m_commandDB2.CommandText = m_strSQLUsersLogged
                    Try
                        m_lngReturn = m_commandDB2.ExecuteNonQuery
                    Catch ex As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                            GetConnectionDB2()
                        End If
                        Try
                            m_lngReturn = m_commandDB2.ExecuteNonQuery
                        Catch exSQL As Exception
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                                GetConnectionDB2()
                            End If
                            Try
                                m_lngReturn = m_commandDB2.ExecuteNonQuery
                            Catch exbug As Exception
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exbug.Message & "    " & exbug.StackTrace & "    " & exbug.Source & "    " & vbCrLf & "    m_strSQLUsersLogged = " & m_strSQLUsersLogged & "       Please contact support at support@valrero. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                Exit Sub
                            End Try
                        End Try
                    End Try
                Case 3
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                        GetConnectionDB3()
                    End If
                    m_commandDB3.CommandText = m_strSQLUsersLogged
                    Try
                        m_lngReturn = m_commandDB3.ExecuteNonQuery
                    Catch ex As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                            GetConnectionDB3()
                        End If
                        Try
                            m_lngReturn = m_commandDB3.ExecuteNonQuery
                        Catch exSQL As Exception
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                                GetConnectionDB3()
                            End If
                            Try
                                m_lngReturn = m_commandDB3.ExecuteNonQuery
                            Catch exbug As Exception
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exbug.Message & "    " & exbug.StackTrace & "    " & exbug.Source & "    " & vbCrLf & "    m_strSQLUsersLogged = " & m_strSQLUsersLogged & "       Please contact support at support@valrero. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                Exit Sub
                            End Try
                        End Try
                    End Try
                Case 4
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                        GetConnectionDB4()
                    End If
                    m_commandDB4.CommandText = m_strSQLUsersLogged
                    Try
                        m_lngReturn = m_commandDB4.ExecuteNonQuery
                    Catch ex As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                            GetConnectionDB4()
                        End If
                        Try
                            m_lngReturn = m_commandDB4.ExecuteNonQuery
                        Catch exSQL As Exception
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                                GetConnectionDB4()
                            End If
                            Try
                                m_lngReturn = m_commandDB4.ExecuteNonQuery
                            Catch exbug As Exception
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exbug.Message & "    " & exbug.StackTrace & "    " & exbug.Source & "    " & vbCrLf & "    m_strSQLUsersLogged = " & m_strSQLUsersLogged & "       Please contact support at support@valrero. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                Exit Sub
                            End Try
                        End Try
                    End Try
                Case 5
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                        GetConnectionDB5()
                    End If
                    m_commandDB5.CommandText = m_strSQLUsersLogged
                    Try
                        m_lngReturn = m_commandDB5.ExecuteNonQuery
                    Catch ex As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                            GetConnectionDB5()
                        End If
                        Try
                            m_lngReturn = m_commandDB5.ExecuteNonQuery
                        Catch exSQL As Exception
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                                GetConnectionDB5()
                            End If
                            Try
                                m_lngReturn = m_commandDB5.ExecuteNonQuery
                            Catch exbug As Exception
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exbug.Message & "    " & exbug.StackTrace & "    " & exbug.Source & "    " & vbCrLf & "    m_strSQLUsersLogged = " & m_strSQLUsersLogged & "       Please contact support at support@valrero. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                Exit Sub
                            End Try
                        End Try
                    End Try
                Case Else

            End Select
        End If

        ' Reached only when a try succeeded or the value matched no case. The reset sends the next
        ' call back to m_shoDataBase.
        m_shoUseDatabase = 0
    End Sub
    ''' <summary>
    ''' Runs m_strSQLTimerSync on the SyncIDTable connection with three tries. It has its own buffer
    ''' so a TimerSync write never reuses m_strSQL.
    ''' </summary>
    Private Sub WriteTimerSyncW()
        ' TimerSync_Tick has just run the same check, so this one normally finds the connection
        ' Open.
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If
        m_commandW.CommandText = m_strSQLTimerSync
        Try
            m_lngReturn = m_commandW.ExecuteNonQuery
        Catch ex As Exception
            ' A Closed or Broken state leads to GetConnectionW between tries, so its Yes/No prompt
            ' can appear in the middle of a TimerSync tick, while the timer is disabled.
            Threading.Thread.Sleep(p_shoTimer * 2)
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            Try
                m_lngReturn = m_commandW.ExecuteNonQuery
            Catch exSQL As Exception
                Threading.Thread.Sleep(p_shoTimer * 2)
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                    GetConnectionW()
                End If
                Try
                    m_lngReturn = m_commandW.ExecuteNonQuery
                Catch exbug As Exception
                    ' No routing field is involved here, so giving up leaves nothing for TimerSync
                    ' to clear. The tick goes on to reset p_blnShowSync.
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exbug.Message & "    " & exbug.StackTrace & "    " & exbug.Source & "    " & vbCrLf & "    m_strSQLTimerSync = " & m_strSQLTimerSync & "       Please contact support at support@valrero. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                    Exit Sub
                End Try
            End Try
        End Try
    End Sub
    ''' <summary>
    ''' Runs m_strSQL on the SyncIDTable connection with three tries. OnlineSQL is not applied, so
    ''' booleans reach the database bare, as in "ReLog = True".
    ''' </summary>
    Private Sub WriteDataW()
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If
        ' Reads only m_strSQL, so DoOnShown and FormClosed put their SyncIDTable statements there
        ' before calling.
        m_commandW.CommandText = m_strSQL
        Try
            m_lngReturn = m_commandW.ExecuteNonQuery
        Catch ex As Exception
            Threading.Thread.Sleep(p_shoTimer * 2)
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            Try
                m_lngReturn = m_commandW.ExecuteNonQuery
            Catch exSQL As Exception
                Threading.Thread.Sleep(p_shoTimer * 2)
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                    GetConnectionW()
                End If
                Try
                    m_lngReturn = m_commandW.ExecuteNonQuery
                Catch exbug As Exception
                    ' The message shows m_strSQL as sent, with booleans still bare, because no
                    ' rewrite applies on this connection.
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exbug.Message & "    " & exbug.StackTrace & "    " & exbug.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@valrero. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                    Exit Sub
                End Try
            End Try
        End Try
    End Sub
    ''' <summary>
    ''' Fills the table named by m_strWhichRead: "1", "Sync99", "U", "U1", and anything else goes to
    ''' m_recSelect. Case does not matter because both sides are upper-cased.
    ''' </summary>
    Private Sub ReadData()
        ' Fill adds to the rows already in a DataTable, so the target is emptied first. If all
        ' three tries fail it is left empty.
        Select Case UCase(m_strWhichRead)
            Case UCase("1")
                m_recSelect1.Clear()
            Case UCase("Sync99")
                m_recSelectSync99.Clear()
            Case UCase("U")
                m_recSelectU.Clear()
            Case UCase("U1")
                m_recSelectU1.Clear()
            Case Else
                ' An empty or unknown m_strWhichRead clears m_recSelect, the same table that the
                ' Fill below uses for that value.
                m_recSelect.Clear()
        End Select

        If m_shoUseDatabase = 0 Then
            m_shoUseDatabase = m_shoDataBase
        End If
        ' m_shoUseLO picks the branch here as it does in WriteData. The same flag is read again
        ' before each retry to decide which connection to reopen.
        If m_shoUseLO(m_shoUseDatabase) = 1 Then
            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                GetConnection()
            End If
            ' On the local branch no rewrite runs, so m_Connection receives bare True and False
            ' literals.
            m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_Connection)
        Else
            ' OnlineSQL runs before the adapter is built, so the adapter carries the rewritten
            ' select text for every try.
            OnlineSQL()
            Select Case m_shoUseDatabase
                Case 1
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        GetConnectionDB1()
                    End If
                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionDB1)
                Case 2
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                        GetConnectionDB2()
                    End If
                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionDB2)
                Case 3
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                        GetConnectionDB3()
                    End If
                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionDB3)
                Case 4
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                        GetConnectionDB4()
                    End If
                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionDB4)
                Case 5
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                        GetConnectionDB5()
                    End If
                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionDB5)
            End Select
        End If

        ' Retries reuse the adapter built above; only the connection is reopened between tries.
        Try
            Select Case UCase(m_strWhichRead)
                Case UCase("1")
                    ' The first Fill goes into the table that was emptied at the top. Only the
                    ' retries clear it again.
                    m_daDataAdapter.Fill(m_recSelect1)
                Case UCase("Sync99")
                    m_daDataAdapter.Fill(m_recSelectSync99)
                Case UCase("U")
                    m_daDataAdapter.Fill(m_recSelectU)
                Case UCase("U1")
                    m_daDataAdapter.Fill(m_recSelectU1)
                Case Else
                    m_daDataAdapter.Fill(m_recSelect)
            End Select
        Catch ex As Exception
            ' Sleeps twice p_shoTimer, then reopens only the connection the routing chose. The
            ' adapter built above is kept for the retry.
            Threading.Thread.Sleep(p_shoTimer * 2)
            If m_shoUseLO(m_shoUseDatabase) = 1 Then
                If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                    GetConnection()
                End If
            Else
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
                    Case Else

                End Select
            End If
            Try
                Select Case UCase(m_strWhichRead)
                    Case UCase("1")
                        ' Cleared again before each retry, because a failed Fill may already have
                        ' added some rows before it threw.
                        m_recSelect1.Clear()
                        m_daDataAdapter.Fill(m_recSelect1)
                    Case UCase("Sync99")
                        m_recSelectSync99.Clear()
                        m_daDataAdapter.Fill(m_recSelectSync99)
                    Case UCase("U")
                        m_recSelectU.Clear()
                        m_daDataAdapter.Fill(m_recSelectU)
                    Case UCase("U1")
                        m_recSelectU1.Clear()
                        m_daDataAdapter.Fill(m_recSelectU1)
                    Case Else
                        m_recSelect.Clear()
                        m_daDataAdapter.Fill(m_recSelect)
                End Select
            Catch exSQL As Exception
                Threading.Thread.Sleep(p_shoTimer * 2)
                If m_shoUseLO(m_shoUseDatabase) = 1 Then
                    If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                        GetConnection()
                    End If
                Else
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
                        Case Else

                    End Select
                End If
                Try
                    Select Case UCase(m_strWhichRead)
                        Case UCase("1")
                            m_recSelect1.Clear()
                            m_daDataAdapter.Fill(m_recSelect1)
                        Case UCase("Sync99")
                            m_recSelectSync99.Clear()
                            m_daDataAdapter.Fill(m_recSelectSync99)
                        Case UCase("U")
                            m_recSelectU.Clear()
                            m_daDataAdapter.Fill(m_recSelectU)
                        Case UCase("U1")
                            m_recSelectU1.Clear()
                            m_daDataAdapter.Fill(m_recSelectU1)
                        Case Else
                            m_recSelect.Clear()
                            m_daDataAdapter.Fill(m_recSelect)
                    End Select
                Catch exbug As Exception
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exbug.Message & "    " & exbug.StackTrace & "    " & exbug.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@valrero. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                End Try
            End Try
        End Try
        ' Routing and target are reset even after a final failure, unlike the write routines. The
        ' next read then goes to m_recSelect and follows m_shoDataBase unless the caller sets them
        ' again.
        m_shoUseDatabase = 0
        m_strWhichRead = ""
    End Sub
    ''' <summary>
    ''' Same as ReadData for m_strSQLUsersLogged. It has no "1" case, so a "1" request fills
    ''' m_recSelect.
    ''' </summary>
    Private Sub ReadUsersLoggedData()
        Select Case UCase(m_strWhichRead)
            Case UCase("Sync99")
                m_recSelectSync99.Clear()
            Case UCase("U")
                m_recSelectU.Clear()
            Case UCase("U1")
                m_recSelectU1.Clear()
            Case Else
                m_recSelect.Clear()
        End Select

        If m_shoUseDatabase = 0 Then
            m_shoUseDatabase = m_shoDataBase
        End If
        ' On the local branch the UsersLogged text goes to m_Connection, unrewritten, through this
        ' reader's own adapter.
        If m_shoUseLO(m_shoUseDatabase) = 1 Then
            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                GetConnection()
            End If
            m_daDataAdapterUsersLogged = New OleDbDataAdapter(m_strSQLUsersLogged, m_Connection)
        Else
            ' OnlineSQLUsersLogged runs here, not OnlineSQL, so this reader never changes
            ' m_strSQL.
            OnlineSQLUsersLogged()
            Select Case m_shoUseDatabase
                Case 1
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        GetConnectionDB1()
                    End If
                    m_daDataAdapterUsersLogged = New OleDbDataAdapter(m_strSQLUsersLogged, m_ConnectionDB1)
                Case 2
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                        GetConnectionDB2()
                    End If
                    m_daDataAdapterUsersLogged = New OleDbDataAdapter(m_strSQLUsersLogged, m_ConnectionDB2)
                Case 3
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                        GetConnectionDB3()
                    End If
                    m_daDataAdapterUsersLogged = New OleDbDataAdapter(m_strSQLUsersLogged, m_ConnectionDB3)
                Case 4
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                        GetConnectionDB4()
                    End If
                    m_daDataAdapterUsersLogged = New OleDbDataAdapter(m_strSQLUsersLogged, m_ConnectionDB4)
                Case 5
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                        GetConnectionDB5()
                    End If
                    m_daDataAdapterUsersLogged = New OleDbDataAdapter(m_strSQLUsersLogged, m_ConnectionDB5)
            End Select
        End If

        Try
            Select Case UCase(m_strWhichRead)
                Case UCase("Sync99")
                    m_daDataAdapterUsersLogged.Fill(m_recSelectSync99)
                Case UCase("U")
                    m_daDataAdapterUsersLogged.Fill(m_recSelectU)
                Case UCase("U1")
                    m_daDataAdapterUsersLogged.Fill(m_recSelectU1)
                Case Else
                    m_daDataAdapterUsersLogged.Fill(m_recSelect)
            End Select
        Catch ex As Exception
            Threading.Thread.Sleep(p_shoTimer * 2)
            If m_shoUseLO(m_shoUseDatabase) = 1 Then
                If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                    GetConnection()
                End If
            Else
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
                    Case Else

                End Select
            End If
            Try
                Select Case UCase(m_strWhichRead)
                    Case UCase("Sync99")
                        m_recSelectSync99.Clear()
                        m_daDataAdapterUsersLogged.Fill(m_recSelectSync99)
                    Case UCase("U")
                        m_recSelectU.Clear()
                        m_daDataAdapterUsersLogged.Fill(m_recSelectU)
                    Case UCase("U1")
                        m_recSelectU1.Clear()
                        m_daDataAdapterUsersLogged.Fill(m_recSelectU1)
                    Case Else
                        m_recSelect.Clear()
                        m_daDataAdapterUsersLogged.Fill(m_recSelect)
                End Select
            Catch exSQL As Exception
                Threading.Thread.Sleep(p_shoTimer * 2)
                If m_shoUseLO(m_shoUseDatabase) = 1 Then
                    If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                        GetConnection()
                    End If
                Else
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
                        Case Else

                    End Select
                End If
                Try
                    Select Case UCase(m_strWhichRead)
                        Case UCase("Sync99")
                            m_recSelectSync99.Clear()
                            m_daDataAdapterUsersLogged.Fill(m_recSelectSync99)
                        Case UCase("U")
                            m_recSelectU.Clear()
                            m_daDataAdapterUsersLogged.Fill(m_recSelectU)
                        Case UCase("U1")
                            m_recSelectU1.Clear()
                            m_daDataAdapterUsersLogged.Fill(m_recSelectU1)
                        Case Else
                            m_recSelect.Clear()
                            m_daDataAdapterUsersLogged.Fill(m_recSelect)
                    End Select
                Catch exbug As Exception
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exbug.Message & "    " & exbug.StackTrace & "    " & exbug.Source & "    " & vbCrLf & "    m_strSQLUsersLogged = " & m_strSQLUsersLogged & "       Please contact support at support@valrero. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                End Try
            End Try
        End Try
        m_shoUseDatabase = 0
        m_strWhichRead = ""
    End Sub
    ''' <summary>
    ''' Online-only read of m_strSQL, rewritten by OnlineSQL, into the table named by
    ''' m_strWhichRead.
    ''' </summary>
    Private Sub ReadOnline()
        ' Unlike ReadUsersLoggedOnline, this reader has a "1" case and fills m_recSelect1 for it.
        Select Case UCase(m_strWhichRead)
            Case UCase("Sync99")
                m_recSelectSync99.Clear()
            Case UCase("1")
                m_recSelect1.Clear()
            Case UCase("U")
                m_recSelectU.Clear()
            Case UCase("U1")
                m_recSelectU1.Clear()
            Case Else
                m_recSelect.Clear()
        End Select

        If m_shoUseDatabase = 0 Then
            m_shoUseDatabase = m_shoDataBase
        End If
        ' OnlineSQL still checks p_shoUseLocalOnline. For a database flagged 1 there, the select
        ' goes to the online connection without the boolean rewrite.
        OnlineSQL()
        ' There is no m_shoUseLO test here. The select goes to the online connection even for a
        ' database whose flag would send WriteData to m_Connection.
        Select Case m_shoUseDatabase
            Case 1
                If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                    GetConnectionDB1()
                End If
                m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB1)
            Case 2
                If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                    GetConnectionDB2()
                End If
                m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB2)
            Case 3
                If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                    GetConnectionDB3()
                End If
                m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB3)
            Case 4
                If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                    GetConnectionDB4()
                End If
                m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB4)
            Case 5
                If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                    GetConnectionDB5()
                End If
                m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB5)
        End Select

        Try
            Select Case UCase(m_strWhichRead)
                Case UCase("Sync99")
                    m_daDataAdapterOnline.Fill(m_recSelectSync99)
                Case UCase("1")
                    m_daDataAdapterOnline.Fill(m_recSelect1)
                Case UCase("U")
                    m_daDataAdapterOnline.Fill(m_recSelectU)
                Case UCase("U1")
                    m_daDataAdapterOnline.Fill(m_recSelectU1)
                Case Else
                    m_daDataAdapterOnline.Fill(m_recSelect)
            End Select
        Catch ex As Exception
            ' Between tries only the chosen online connection is checked. This reader never
            ' reopens m_Connection.
            Threading.Thread.Sleep(p_shoTimer * 2)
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
                Case Else

            End Select
            Try
                Select Case UCase(m_strWhichRead)
                    Case UCase("Sync99")
                        m_recSelectSync99.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelectSync99)
                    Case UCase("1")
                        m_recSelect1.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelect1)
                    Case UCase("U")
                        m_recSelectU.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelectU)
                    Case UCase("U1")
                        m_recSelectU1.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelectU1)
                    Case Else
                        m_recSelect.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelect)
                End Select
            Catch exSQL As Exception
                Threading.Thread.Sleep(p_shoTimer * 2)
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
                    Case Else

                End Select
                Try
                    Select Case UCase(m_strWhichRead)
                        Case UCase("Sync99")
                            m_recSelectSync99.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelectSync99)
                        Case UCase("1")
                            m_recSelect1.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelect1)
                        Case UCase("U")
                            m_recSelectU.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelectU)
                        Case UCase("U1")
                            m_recSelectU1.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelectU1)
                        Case Else
                            m_recSelect.Clear()
                            m_daDataAdapterOnline.Fill(m_recSelect)
                    End Select
                Catch exbug As Exception
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exbug.Message & "    " & exbug.StackTrace & "    " & exbug.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@valrero. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                End Try
            End Try
        End Try
        m_shoUseDatabase = 0
        m_strWhichRead = ""
    End Sub
    ''' <summary>
    ''' Online-only read of m_strSQLUsersLogged. CheckUsersLogged uses it with "U". A "1" request
    ''' falls to m_recSelect here.
    ''' </summary>
    Private Sub ReadUsersLoggedOnline()
        Select Case UCase(m_strWhichRead)
            Case UCase("Sync99")
                m_recSelectSync99.Clear()
            Case UCase("U")
                m_recSelectU.Clear()
            Case UCase("U1")
                m_recSelectU1.Clear()
            Case Else
                m_recSelect.Clear()
        End Select

        If m_shoUseDatabase = 0 Then
            m_shoUseDatabase = m_shoDataBase
        End If
        ' The rewrite reads p_shoUseLocalOnline at the resolved index, so m_shoUseDatabase has to
        ' be set by the lines above before this call.
        OnlineSQLUsersLogged()
        Select Case m_shoUseDatabase
            Case 1
                If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                    GetConnectionDB1()
                End If
                ' CheckUsersLogged reaches this case when m_shoDataBase is 1. Cases 2 to 5 differ
                ' only in their connection and helper.
                m_daDataAdapterUsersLoggedOnline = New OleDbDataAdapter(m_strSQLUsersLogged, m_ConnectionDB1)
            Case 2
                If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                    GetConnectionDB2()
                End If
                m_daDataAdapterUsersLoggedOnline = New OleDbDataAdapter(m_strSQLUsersLogged, m_ConnectionDB2)
            Case 3
                If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                    GetConnectionDB3()
                End If
                m_daDataAdapterUsersLoggedOnline = New OleDbDataAdapter(m_strSQLUsersLogged, m_ConnectionDB3)
            Case 4
                If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                    GetConnectionDB4()
                End If
                m_daDataAdapterUsersLoggedOnline = New OleDbDataAdapter(m_strSQLUsersLogged, m_ConnectionDB4)
            Case 5
                If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                    GetConnectionDB5()
                End If
                m_daDataAdapterUsersLoggedOnline = New OleDbDataAdapter(m_strSQLUsersLogged, m_ConnectionDB5)
        End Select

        Try
            Select Case UCase(m_strWhichRead)
                Case UCase("Sync99")
                    m_daDataAdapterUsersLoggedOnline.Fill(m_recSelectSync99)
                Case UCase("U")
                    ' For "U" this is the only place the stale-user rows are loaded.
                    ' CheckUsersLogged reads m_recSelectU as soon as this routine returns.
                    m_daDataAdapterUsersLoggedOnline.Fill(m_recSelectU)
                Case UCase("U1")
                    m_daDataAdapterUsersLoggedOnline.Fill(m_recSelectU1)
                Case Else
                    m_daDataAdapterUsersLoggedOnline.Fill(m_recSelect)
            End Select
        Catch ex As Exception
            Threading.Thread.Sleep(p_shoTimer * 2)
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
                Case Else

            End Select
            Try
                Select Case UCase(m_strWhichRead)
                    Case UCase("Sync99")
                        m_recSelectSync99.Clear()
                        m_daDataAdapterUsersLoggedOnline.Fill(m_recSelectSync99)
                    Case UCase("U")
                        m_recSelectU.Clear()
                        m_daDataAdapterUsersLoggedOnline.Fill(m_recSelectU)
                    Case UCase("U1")
                        m_recSelectU1.Clear()
                        m_daDataAdapterUsersLoggedOnline.Fill(m_recSelectU1)
                    Case Else
                        m_recSelect.Clear()
                        m_daDataAdapterUsersLoggedOnline.Fill(m_recSelect)
                End Select
            Catch exSQL As Exception
                Threading.Thread.Sleep(p_shoTimer * 2)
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
                    Case Else

                End Select
                Try
                    Select Case UCase(m_strWhichRead)
                        Case UCase("Sync99")
                            m_recSelectSync99.Clear()
                            m_daDataAdapterUsersLoggedOnline.Fill(m_recSelectSync99)
                        Case UCase("U")
                            m_recSelectU.Clear()
                            m_daDataAdapterUsersLoggedOnline.Fill(m_recSelectU)
                        Case UCase("U1")
                            m_recSelectU1.Clear()
                            m_daDataAdapterUsersLoggedOnline.Fill(m_recSelectU1)
                        Case Else
                            m_recSelect.Clear()
                            m_daDataAdapterUsersLoggedOnline.Fill(m_recSelect)
                    End Select
                Catch exbug As Exception
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exbug.Message & "    " & exbug.StackTrace & "    " & exbug.Source & "    " & vbCrLf & "    m_strSQLUsersLogged = " & m_strSQLUsersLogged & "       Please contact support at support@valrero. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                End Try
            End Try
        End Try
        m_shoUseDatabase = 0
        m_strWhichRead = ""
    End Sub
    ''' <summary>
    ''' The Load handler does nothing. All startup work waits for Shown and then for TimerStart.
    ''' </summary>
    Private Sub FrmRPShutDown_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Disabled while the check runs. The first run is 60 s after start, then every 870000 ms,
    ''' which is 14.5 minutes.
    ''' </summary>
    Private Sub TimerUsersLogged_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerUsersLogged.Tick
        TimerUsersLogged.Enabled = False
        ' Runs with the timer off, so a slow pass with reconnect prompts delays the next check
        ' instead of letting a second one start.
        CheckUsersLogged()
        TimerUsersLogged.Interval = 870000
        TimerUsersLogged.Enabled = True
    End Sub
    ''' <summary>
    ''' Disabled on its first tick, so DoOnShown runs once, about 1 s after Shown.
    ''' </summary>
    Private Sub TimerStart_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerStart.Tick
        TimerStart.Enabled = False
        ' DoOnShown runs with TimerStart already off, so a prompt inside it cannot trigger a
        ' second start.
        DoOnShown()
    End Sub

    ''' <summary>
    ''' Like WriteData without the local branch: the statement is always rewritten by OnlineSQL and
    ''' sent to online database m_shoUseDatabase, or m_shoDataBase when that is 0.
    ''' </summary>
    Private Sub WriteOnline()
        ' Callers that loop over databases use m_shoDataBase as the loop variable and leave
        ' m_shoUseDatabase at 0, so this picks the loop's current database.
        If m_shoUseDatabase = 0 Then
            m_shoUseDatabase = m_shoDataBase
        End If
        ' OnlineSQL reads p_shoUseLocalOnline at this index. A database flagged 1 there gets
        ' m_strSQL unrewritten, even on this online-only path.
        OnlineSQL()
        Select Case m_shoUseDatabase
            Case 1
                If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                    GetConnectionDB1()
                End If
                m_commandDB1.CommandText = m_strSQL
                Try
                    m_lngReturn = m_commandDB1.ExecuteNonQuery
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        GetConnectionDB1()
                    End If
                    Try
                        m_lngReturn = m_commandDB1.ExecuteNonQuery
                    Catch exSQL As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                            GetConnectionDB1()
                        End If
                        Try
                            m_lngReturn = m_commandDB1.ExecuteNonQuery
                        Catch exbug As Exception
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exbug.Message & "    " & exbug.StackTrace & "    " & exbug.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@valrero. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            Exit Sub
                        End Try
                    End Try
                End Try
            Case 2
                If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                    GetConnectionDB2()
                End If
                m_commandDB2.CommandText = m_strSQL
                Try
                    m_lngReturn = m_commandDB2.ExecuteNonQuery
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                        GetConnectionDB2()
                    End If
                    Try
                        m_lngReturn = m_commandDB2.ExecuteNonQuery
                    Catch exSQL As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                            GetConnectionDB2()
                        End If
                        Try
                            m_lngReturn = m_commandDB2.ExecuteNonQuery
                        Catch exbug As Exception
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exbug.Message & "    " & exbug.StackTrace & "    " & exbug.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@valrero. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            Exit Sub
                        End Try
                    End Try
                End Try
            Case 3
                If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                    GetConnectionDB3()
                End If
                m_commandDB3.CommandText = m_strSQL
                Try
                    m_lngReturn = m_commandDB3.ExecuteNonQuery
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                        GetConnectionDB3()
                    End If
                    Try
                        m_lngReturn = m_commandDB3.ExecuteNonQuery
                    Catch exSQL As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                            GetConnectionDB3()
                        End If
                        Try
                            m_lngReturn = m_commandDB3.ExecuteNonQuery
                        Catch exbug As Exception
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exbug.Message & "    " & exbug.StackTrace & "    " & exbug.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@valrero. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            Exit Sub
                        End Try
                    End Try
                End Try
            Case 4
                If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                    GetConnectionDB4()
                End If
                m_commandDB4.CommandText = m_strSQL
                Try
                    m_lngReturn = m_commandDB4.ExecuteNonQuery
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                        GetConnectionDB4()
                    End If
                    Try
                        m_lngReturn = m_commandDB4.ExecuteNonQuery
                    Catch exSQL As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                            GetConnectionDB4()
                        End If
                        Try
                            m_lngReturn = m_commandDB4.ExecuteNonQuery
                        Catch exbug As Exception
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exbug.Message & "    " & exbug.StackTrace & "    " & exbug.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@valrero. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            Exit Sub
                        End Try
                    End Try
                End Try
            Case 5
                If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                    GetConnectionDB5()
                End If
                m_commandDB5.CommandText = m_strSQL
                Try
                    m_lngReturn = m_commandDB5.ExecuteNonQuery
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                        GetConnectionDB5()
                    End If
                    Try
                        m_lngReturn = m_commandDB5.ExecuteNonQuery
                    Catch exSQL As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                            GetConnectionDB5()
                        End If
                        Try
                            m_lngReturn = m_commandDB5.ExecuteNonQuery
                        Catch exbug As Exception
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exbug.Message & "    " & exbug.StackTrace & "    " & exbug.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@valrero. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            Exit Sub
                        End Try
                    End Try
                End Try
            ' A value outside 1 to 5 runs nothing and shows nothing. After a completed loop
            ' m_shoDataBase is 6, and it lands here whenever m_shoUseDatabase is 0.
            Case Else

        End Select

        ' Reached only after a successful try or Case Else. The reset returns routing to
        ' m_shoDataBase for the next statement.
        m_shoUseDatabase = 0
    End Sub
    ''' <summary>
    ''' Online-only writer for m_strSQLUsersLogged, with the same three tries, routing and early
    ''' exit as WriteOnline.
    ''' </summary>
    Private Sub WriteUsersLoggedOnline()
        If m_shoUseDatabase = 0 Then
            m_shoUseDatabase = m_shoDataBase
        End If
        ' For the TodayDate, sign-out and lock-clear statements built in CheckUsersLogged, no pass
        ' of the rewrite finds a match, so they go out exactly as built.
        OnlineSQLUsersLogged()
        Select Case m_shoUseDatabase
            Case 1
                If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                    GetConnectionDB1()
                End If
                m_commandDB1.CommandText = m_strSQLUsersLogged
                Try
                    m_lngReturn = m_commandDB1.ExecuteNonQuery
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        GetConnectionDB1()
                    End If
                    Try
                        m_lngReturn = m_commandDB1.ExecuteNonQuery
                    Catch exSQL As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                            GetConnectionDB1()
                        End If
                        Try
                            m_lngReturn = m_commandDB1.ExecuteNonQuery
                        Catch exbug As Exception
                            ' The message shows m_strSQLUsersLogged after the rewrite, which for
                            ' CheckUsersLogged's writes is the text as built.
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exbug.Message & "    " & exbug.StackTrace & "    " & exbug.Source & "    " & vbCrLf & "    m_strSQLUsersLogged = " & m_strSQLUsersLogged & "       Please contact support at support@valrero. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            Exit Sub
                        End Try
                    End Try
                End Try
            Case 2
                If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                    GetConnectionDB2()
                End If
                m_commandDB2.CommandText = m_strSQLUsersLogged
                Try
                    m_lngReturn = m_commandDB2.ExecuteNonQuery
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                        GetConnectionDB2()
                    End If
                    Try
                        m_lngReturn = m_commandDB2.ExecuteNonQuery
                    Catch exSQL As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                            GetConnectionDB2()
                        End If
                        Try
                            m_lngReturn = m_commandDB2.ExecuteNonQuery
                        Catch exbug As Exception
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exbug.Message & "    " & exbug.StackTrace & "    " & exbug.Source & "    " & vbCrLf & "    m_strSQLUsersLogged = " & m_strSQLUsersLogged & "       Please contact support at support@valrero. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            Exit Sub
                        End Try
                    End Try
                End Try
            Case 3
                If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                    GetConnectionDB3()
                End If
                m_commandDB3.CommandText = m_strSQLUsersLogged
                Try
                    m_lngReturn = m_commandDB3.ExecuteNonQuery
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                        GetConnectionDB3()
                    End If
                    Try
                        m_lngReturn = m_commandDB3.ExecuteNonQuery
                    Catch exSQL As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                            GetConnectionDB3()
                        End If
                        Try
                            m_lngReturn = m_commandDB3.ExecuteNonQuery
                        Catch exbug As Exception
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exbug.Message & "    " & exbug.StackTrace & "    " & exbug.Source & "    " & vbCrLf & "    m_strSQLUsersLogged = " & m_strSQLUsersLogged & "       Please contact support at support@valrero. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            Exit Sub
                        End Try
                    End Try
                End Try
            Case 4
                If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                    GetConnectionDB4()
                End If
                m_commandDB4.CommandText = m_strSQLUsersLogged
                Try
                    m_lngReturn = m_commandDB4.ExecuteNonQuery
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                        GetConnectionDB4()
                    End If
                    Try
                        m_lngReturn = m_commandDB4.ExecuteNonQuery
                    Catch exSQL As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                            GetConnectionDB4()
                        End If
                        Try
                            m_lngReturn = m_commandDB4.ExecuteNonQuery
                        Catch exbug As Exception
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exbug.Message & "    " & exbug.StackTrace & "    " & exbug.Source & "    " & vbCrLf & "    m_strSQLUsersLogged = " & m_strSQLUsersLogged & "       Please contact support at support@valrero. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            Exit Sub
                        End Try
                    End Try
                End Try
            Case 5
                If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                    GetConnectionDB5()
                End If
                m_commandDB5.CommandText = m_strSQLUsersLogged
                Try
                    m_lngReturn = m_commandDB5.ExecuteNonQuery
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                        GetConnectionDB5()
                    End If
                    Try
                        m_lngReturn = m_commandDB5.ExecuteNonQuery
                    Catch exSQL As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                            GetConnectionDB5()
                        End If
                        Try
                            m_lngReturn = m_commandDB5.ExecuteNonQuery
                        Catch exbug As Exception
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exbug.Message & "    " & exbug.StackTrace & "    " & exbug.Source & "    " & vbCrLf & "    m_strSQLUsersLogged = " & m_strSQLUsersLogged & "       Please contact support at support@valrero. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            Exit Sub
                        End Try
                    End Try
                End Try
            Case Else

        End Select

        m_shoUseDatabase = 0
    End Sub
    ''' <summary>
    ''' Online-only writer for m_strSQLTimerUser. Only TimerUser_Tick fills that buffer.
    ''' </summary>
    Private Sub WriteTimerUserOnline()
        If m_shoUseDatabase = 0 Then
            m_shoUseDatabase = m_shoDataBase
        End If
        ' Applies the p_shoUseLocalOnline flag of the database being written, read at the
        ' m_shoUseDatabase value resolved just above.
        OnlineSQLTimerUser()
        Select Case m_shoUseDatabase
            Case 1
                If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                    GetConnectionDB1()
                End If
                m_commandDB1.CommandText = m_strSQLTimerUser
                Try
                    ' CurrentSigned for database 1. A final failure shows its message and returns,
                    ' and TimerUser_Tick then clears the routing and goes on to database 2.
                    m_lngReturn = m_commandDB1.ExecuteNonQuery
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        GetConnectionDB1()
                    End If
                    Try
                        m_lngReturn = m_commandDB1.ExecuteNonQuery
                    Catch exSQL As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                            GetConnectionDB1()
                        End If
                        Try
                            m_lngReturn = m_commandDB1.ExecuteNonQuery
                        Catch exbug As Exception
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exbug.Message & "    " & exbug.StackTrace & "    " & exbug.Source & "    " & vbCrLf & "    m_strSQLTimerUser = " & m_strSQLTimerUser & "       Please contact support at support@valrero. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            Exit Sub
                        End Try
                    End Try
                End Try
            Case 2
                If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                    GetConnectionDB2()
                End If
                m_commandDB2.CommandText = m_strSQLTimerUser
                Try
                    m_lngReturn = m_commandDB2.ExecuteNonQuery
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                        GetConnectionDB2()
                    End If
                    Try
                        m_lngReturn = m_commandDB2.ExecuteNonQuery
                    Catch exSQL As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                            GetConnectionDB2()
                        End If
                        Try
                            m_lngReturn = m_commandDB2.ExecuteNonQuery
                        Catch exbug As Exception
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exbug.Message & "    " & exbug.StackTrace & "    " & exbug.Source & "    " & vbCrLf & "    m_strSQLTimerUser = " & m_strSQLTimerUser & "       Please contact support at support@valrero. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            Exit Sub
                        End Try
                    End Try
                End Try
            Case 3
                If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                    GetConnectionDB3()
                End If
                m_commandDB3.CommandText = m_strSQLTimerUser
                Try
                    m_lngReturn = m_commandDB3.ExecuteNonQuery
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                        GetConnectionDB3()
                    End If
                    Try
                        m_lngReturn = m_commandDB3.ExecuteNonQuery
                    Catch exSQL As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                            GetConnectionDB3()
                        End If
                        Try
                            m_lngReturn = m_commandDB3.ExecuteNonQuery
                        Catch exbug As Exception
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exbug.Message & "    " & exbug.StackTrace & "    " & exbug.Source & "    " & vbCrLf & "    m_strSQLTimerUser = " & m_strSQLTimerUser & "       Please contact support at support@valrero. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            Exit Sub
                        End Try
                    End Try
                End Try
            Case 4
                If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                    GetConnectionDB4()
                End If
                m_commandDB4.CommandText = m_strSQLTimerUser
                Try
                    m_lngReturn = m_commandDB4.ExecuteNonQuery
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                        GetConnectionDB4()
                    End If
                    Try
                        m_lngReturn = m_commandDB4.ExecuteNonQuery
                    Catch exSQL As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                            GetConnectionDB4()
                        End If
                        Try
                            m_lngReturn = m_commandDB4.ExecuteNonQuery
                        Catch exbug As Exception
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exbug.Message & "    " & exbug.StackTrace & "    " & exbug.Source & "    " & vbCrLf & "    m_strSQLTimerUser = " & m_strSQLTimerUser & "       Please contact support at support@valrero. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            Exit Sub
                        End Try
                    End Try
                End Try
            Case 5
                If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                    GetConnectionDB5()
                End If
                m_commandDB5.CommandText = m_strSQLTimerUser
                Try
                    m_lngReturn = m_commandDB5.ExecuteNonQuery
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                        GetConnectionDB5()
                    End If
                    Try
                        m_lngReturn = m_commandDB5.ExecuteNonQuery
                    Catch exSQL As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                            GetConnectionDB5()
                        End If
                        Try
                            m_lngReturn = m_commandDB5.ExecuteNonQuery
                        Catch exbug As Exception
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exbug.Message & "    " & exbug.StackTrace & "    " & exbug.Source & "    " & vbCrLf & "    m_strSQLTimerUser = " & m_strSQLTimerUser & "       Please contact support at support@valrero. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                            Exit Sub
                        End Try
                    End Try
                End Try
            ' Case Else is empty, so a database number above 5 gets no CurrentSigned write and no
            ' message.
            Case Else

        End Select

        m_shoUseDatabase = 0
    End Sub
End Class
