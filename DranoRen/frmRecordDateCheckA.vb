' Compares record stamps between up to five online databases and the main or history database, and
' queues into a DranoRenRI table online each record that is missing, unstamped or older on the
' main side, then closes itself. When the form is shown, TimerCallSub fires once and starts
' CheckRecordDatesA on a separate thread. That routine builds each statement in m_strSQL and hands
' it to ReadMain, ReadMainH, ReadOnline, ReadOnlineH, WriteMain, WriteOnline or WriteOnlineH.
' Those routines read it together with m_shoDataBase, m_shoUseDatabase and m_strWhichRead, and
' leave their results in the shared DataTables. Each read or write routine sets
' p_shoCloseDateCheckA after its third failed attempt, and the worker's stop checks turn that flag
' into an early exit. Once the worker sets m_shoStartTimer to 1, TimerCheck4ShutDown, polling on
' the UI thread, closes every connection and then the form.
Imports System.Data.OleDb
Public Class frmRecordDateCheckA

    ''' <summary>
    ''' Main database connection, opened from p_strOnlinePath. The ProgramSettings date reads,
    ''' ReadMain and WriteMain all share it, and GetConnection reopens it whenever it is Closed or
    ''' Broken.
    ''' </summary>
    Private m_Connection As New OleDbConnection(p_strOnlinePath)
    ''' <summary>
    ''' WriteMain overwrites this command's CommandText with m_strSQL before each run, so it only
    ''' ever carries the most recent main-database statement.
    ''' </summary>
    Private m_command As New OleDbCommand("", m_Connection)
    ''' <summary>
    ''' History connection, used by ReadMainH when the current table is ReviewsRemarks;
    ''' GetConnectionH reapplies p_strOnlinePathH before each open.
    ''' </summary>
    Private m_ConnectionH As New OleDbConnection(p_strOnlinePathH)
    ''' <summary>
    ''' Source of the RPTablesLocal list of synced tables; GetConnectionW opens it before the list
    ''' is read.
    ''' </summary>
    Private m_ConnectionW As New OleDbConnection(p_strOnlinePathW)

    ''' <summary>
    ''' The five online connections start with an empty string. GetConnectionDB1 to GetConnectionDB5
    ''' copy p_strOnlinePathDB1 to DB5 into them only while they are Closed, so no online database
    ''' is touched until the worker first reads or writes that slot. Each command is bound to its
    ''' own connection and gets its text in WriteOnline.
    ''' </summary>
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

    ''' <summary>
    ''' History counterparts of the five online connections. ReadOnlineH and WriteOnlineH pick them
    ''' for the ReviewsRemarks table, and GetConnectionDB1H to DB5H fill them from
    ''' p_strOnlinePathDB1H to DB5H at open time.
    ''' </summary>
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

    Private m_commandW As New OleDbCommand("", m_ConnectionW)

    ''' <summary>
    ''' Adapters are rebuilt for each query from the current m_strSQL, so each of these fields keeps
    ''' only the last adapter of its kind.
    ''' </summary>
    Private m_daDataAdapter As OleDbDataAdapter
    Private m_daDataAdapterMain As OleDbDataAdapter
    Private m_daDataAdapterOnline As OleDbDataAdapter
    Private m_daDataAdapterW As OleDbDataAdapter

    ''' <summary>
    ''' Target of ReadOnline and ReadOnlineH when m_strWhichRead is not R. The worker sets R before
    ''' each online read, so its rows go to m_recSelectR instead.
    ''' </summary>
    Private m_recSelect As New DataTable
    ''' <summary>
    ''' Holds one query's rows from the main or history database. The ProgramSettings read, ReadMain
    ''' and ReadMainH all clear it before filling, so after each call it reflects only that call.
    ''' </summary>
    Private m_recSelectMain As New DataTable
    ''' <summary>
    ''' Online stamps of the current table. The per-record loop walks these rows while ReadMain
    ''' refills m_recSelectMain for every record, so the two results must live in separate tables.
    ''' </summary>
    Private m_recSelectR As New DataTable
    ''' <summary>
    ''' Rows of RPTablesLocal for the current key column; only the TableName column is read from
    ''' them.
    ''' </summary>
    Private m_recSelectW As New DataTable

    ''' <summary>
    ''' Chooses which table ReadOnline and ReadOnlineH fill. Both reset it to an empty string on
    ''' return, so the caller sets it again before every read.
    ''' </summary>
    Private m_strWhichRead As String
    ''' <summary>
    ''' Single statement buffer shared by every read and write routine. OnlineSQL rewrites it in
    ''' place for online calls, so after ReadOnline or WriteOnline it may no longer match the text
    ''' the caller built.
    ''' </summary>
    Private m_strSQL As String
    ''' <summary>
    ''' Online slot override from 1 to 5, where 0 means fall back to m_shoDataBase. The online read
    ''' and write routines clear it when they finish, so an override lasts for one call.
    ''' </summary>
    Private m_shoUseDatabase As Short
    ''' <summary>
    ''' Position captured from a StackFrame before each statement; it is used only inside the error
    ''' messages of the read and write routines.
    ''' </summary>
    Private m_strErrorLine As String

    ''' <summary>
    ''' Online slot, 1 to 5, whose OnlineID the worker is processing; the online routines use it
    ''' whenever m_shoUseDatabase is 0.
    ''' </summary>
    Private m_shoDataBase As Short

    Private m_lngReturn As Long

    ''' <summary>
    ''' Hand-off flag from the worker thread to TimerCheck4ShutDown. It stays 0 while the check
    ''' runs, which keeps the form open, and the timer closes the form once it reads 1.
    ''' </summary>
    Private m_shoStartTimer As Short

    Private Sub FrmRecordDateCheck_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Decides visibility from p_shoShowBrisanix and only then enables the two timers, so neither
    ''' the check nor the shutdown poll can start before the form has been shown.
    ''' </summary>
    Private Sub FrmRecordDateCheck_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        If p_shoShowBrisanix = 1 Then
            ' With the flag at 1 the form is shown in the taskbar in a normal window. With any
            ' other value it is hidden, and the check still runs because the timers below are
            ' enabled in both cases.
            Me.Show()
            Me.ShowInTaskbar = True
            Me.WindowState = FormWindowState.Normal
            Me.Show()
        Else
            Me.Hide()
        End If

        ' The shutdown timer keeps ticking for the life of the form and does nothing until
        ' m_shoStartTimer is 1, while TimerCallSub is used for a single tick.
        TimerCheck4ShutDown.Enabled = True
        TimerCallSub.Enabled = True

    End Sub

    Private Sub TimerCallSub_Tick(sender As Object, e As EventArgs) Handles TimerCallSub.Tick

        ' Disabling the timer before starting the thread makes this a one-shot, so a later tick
        ' cannot start a second CheckRecordDatesA over the same shared fields and connections.
        TimerCallSub.Enabled = False

        ' The check runs off the UI thread. It reports only by setting the p_ globals and
        ' m_shoStartTimer, and TimerCheck4ShutDown is the side that reacts on the UI thread.
        Dim trdCheckRecordDates As New Threading.Thread(AddressOf CheckRecordDatesA)
        trdCheckRecordDates.Start()

    End Sub

    ''' <summary>
    ''' Doubles every single quote so a value can sit inside a quoted SQL literal: AB'C becomes
    ''' AB''C, which the database reads back as AB'C. The worker passes record keys, online IDs and
    ''' the company ID through it, while table and column names are concatenated as they are.
    ''' </summary>
    Private Function SqlText(ByVal strValue As String) As String
        Return Replace(strValue, "'", "''")
    End Function

    ''' <summary>
    ''' Runs on a worker thread. It picks databases that have an online ID and a last-check date
    ''' before today. For each sync table, it reads the online change stamps, compares them with the
    ''' local copies, and queues missing or older records into DranoRenRI online. It stamps today's
    ''' date only when the other checks are also done. Every Exit Sub, and the normal end, sets
    ''' m_shoStartTimer to 1.
    ''' </summary>
    Private Sub CheckRecordDatesA()

        Dim strSQLLook As String

        Dim strField As String = ""

        Dim strDate As String, strTempDate As String

        Dim dteToday As Date, dteLocalDate As Date

        Dim shoDB As Short, shoT As Short, shoCheck As Short, shoForNum As Integer

        ' Table names are stored from slot 1 to match the 1-based table loop. The 101 slots leave
        ' room for 100 names, and slot 0 stays unused.
        Dim strTable(100) As String

        Dim shoNumberTables As Short
        Dim dteOnlineDateStamp As Date, dteLocalDateStamp As Date
        Dim strRecordID As String, strChangeStamp As String
        Dim lngRecordCount As Long

        ' Per-slot flag that is 1 when that online database is checked this run; only indexes 1 to
        ' 5 are used.
        Dim shoDBCheck(6) As Short

        ' First pass: a slot is a candidate only when it has an online ID, and shoCheck records
        ' whether any slot qualified. For example, IDs only in slots 1 and 4 give flags 1, 0, 0,
        ' 1, 0 for slots 1 to 5.
        shoCheck = 0
        shoDB = 1

        Do While shoDB <= 5
            shoDBCheck(shoDB) = 1
            If p_strOnlineID(shoDB) = "" Then shoDBCheck(shoDB) = 0
            If shoDBCheck(shoDB) = 1 Then shoCheck = 1
            shoDB += 1
        Loop

        Application.DoEvents()

        ' No slot has an online ID, so there is nothing to compare. The run is marked done and
        ' closing without touching any database.
        If shoCheck = 0 Then
            p_shoCloseDateCheckA = 1
            p_shoRecordDateCheckDoneA = 1
            p_shoRecordCheckRunningA = 0
            m_shoStartTimer = 1
            Exit Sub
        End If

        ' Global stop requests are honoured before any database work. This exit leaves
        ' p_shoRecordDateCheckDoneA unchanged, unlike the exit above.
        If p_shoNeedRestart = 1 Or p_shoReLog = 1 Or p_shoInternetDown = 1 Or p_shoCloseDateCheckA = 1 Or p_shoNormalClose = 1 Then
            p_shoRecordCheckRunningA = 0
            m_shoStartTimer = 1
            Exit Sub
        End If

        ' Second pass: each slot's last-check date is read from the ProgramSettings column DB1Date
        ' to DB5Date, slots already checked today are dropped, and a missing column is created
        ' along the way.
        shoDB = 1

        Do While shoDB <= 5

            Application.DoEvents()

            ' Trim of the Short gives its digit as text, so slot 3 reads column DB3Date.
            strTempDate = Trim(shoDB)
            ' Reset for each slot. It tells the Catch whether the Fill itself failed or a later
            ' step, such as a missing row or an unparsable date, did.
            Dim shoDateRead As Short = 0
            Try
                Application.DoEvents()

                strSQLLook = "SELECT DB" & strTempDate & "Date" & " FROM ProgramSettings;"

                m_strSQL = strSQLLook
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber

                Application.DoEvents()

                ' This read uses m_Connection directly rather than ReadMain, so a failure goes
                ' straight to the Catch instead of being retried.
                If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                    GetConnection()
                End If
                ' The column name is built from the slot digit, so a slot whose column does not
                ' exist yet makes this Fill throw, and the Catch then creates the column.
                m_daDataAdapterMain = New OleDbDataAdapter(m_strSQL, m_Connection)
                m_recSelectMain.Clear()
                m_daDataAdapterMain.Fill(m_recSelectMain)
                shoDateRead = 1

                ' Only the first ProgramSettings row is used. With no rows, Rows(0) throws after
                ' shoDateRead is already 1, so the slot stays checked and no column is added.
                strDate = Trim(m_recSelectMain.Rows(0).Item("DB" & strTempDate & "Date").ToString)
                ' An empty date counts as 1/1/1900, which is before today, so the slot stays
                ' checked.
                If strDate = "" Then
                    strDate = "1/1/1900"
                End If

                dteToday = Today()
                ' CDate follows the current culture's date rules; a value it cannot parse also
                ' ends in the Catch with shoDateRead at 1.
                dteLocalDate = CDate(strDate)

                ' Worked case: a stored DB2Date equal to today or later clears slot 2, while
                ' yesterday's date leaves it at 1. The flag can only be cleared here, not set.
                If dteToday <= dteLocalDate Then shoDBCheck(shoDB) = 0

            Catch ex As Exception

                ' A database whose last-check date could not be read is checked when it has an
                ' online ID.
                If p_strOnlineID(shoDB) <> "" Then shoDBCheck(shoDB) = 1

                ' Only a failed read is taken to mean the column is missing.
                If shoDateRead = 1 Then Exit Try

                ' Reached only when the Fill failed, which is taken to mean the column is missing.
                ' The column is added and every row is set to 1/1/1900 so later runs read an old
                ' date. If either write fails three times, WriteMain sets p_shoCloseDateCheckA and
                ' the stop check after this loop ends the run.
                strSQLLook = "ALTER TABLE ProgramSettings ADD COLUMN DB" & strTempDate & "Date Datetime;"

                m_strSQL = strSQLLook
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber

                WriteMain()

                strSQLLook = "UPDATE ProgramSettings SET DB" & strTempDate & "Date = '1/1/1900';"

                m_strSQL = strSQLLook
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber

                WriteMain()

            End Try

            shoDB += 1
        Loop

        ' Recount after the date filter; shoCheck is reused here as an any-slot-left flag.
        shoCheck = 0
        shoDB = 1

        Do While shoDB <= 5
            If shoDBCheck(shoDB) = 1 Then shoCheck = 1
            shoDB += 1
        Loop

        Application.DoEvents()

        ' Every candidate slot was already checked today, so the run is marked done without
        ' reading any table.
        If shoCheck = 0 Then
            p_shoCloseDateCheckA = 1
            p_shoRecordDateCheckDoneA = 1
            p_shoRecordCheckRunningA = 0
            m_shoStartTimer = 1
            Exit Sub
        End If

        Application.DoEvents()

        If p_shoNeedRestart = 1 Or p_shoReLog = 1 Or p_shoInternetDown = 1 Or p_shoCloseDateCheckA = 1 Or p_shoNormalClose = 1 Then
            p_shoRecordCheckRunningA = 0
            m_shoStartTimer = 1
            Exit Sub
        End If

        ' Set only once both early-exit gates are passed; each later exit clears it again.
        p_shoRecordCheckRunningA = 1

        Dim shoPass As Integer

        If p_shoCloseDateCheckA = 1 Then
            GoTo SkipIt
        End If

        Application.DoEvents()

        ' The pass number picks the key column used both to filter RPTablesLocal and to match
        ' online rows with main rows. With bounds 2 To 2 the loop body runs once, with
        ' AccountNumber, though the progress text still reports the list out of 3.
        strField = "AccountNumber"

        For shoPass = 2 To 2

            Application.DoEvents()

            ' Lists the tables that sync by this key column. strField is one of three fixed names,
            ' so it is concatenated without SqlText.
            strSQLLook = "SELECT RPTablesLocal.* FROM RPTablesLocal"
            strSQLLook += " WHERE DoesSync = True"
            Select Case shoPass
                Case 1
                    strField = "RecordID"
                Case 2
                    strField = "AccountNumber"
                Case 3
                    strField = "IDNumber"
            End Select
            strSQLLook += " AND WhichFieldSync = '" & strField & "';"

            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            ' The adapter is built on m_ConnectionW whether or not GetConnectionW managed to open
            ' it; the Fill below decides the outcome.
            m_daDataAdapterW = New OleDbDataAdapter(strSQLLook, m_ConnectionW)
            m_recSelectW.Clear()
            ' A list that cannot be read, also when the W database did not open, ends the run
            ' without marking it done, as nothing was checked.
            Try
                m_daDataAdapterW.Fill(m_recSelectW)
            Catch exW As Exception
                p_shoRecordCheckRunningA = 0
                m_shoStartTimer = 1
                Exit Sub
            End Try

            ' Count of listed tables. Zero skips the database loop below, and the run goes
            ' straight to the final stop check and date stamping.
            shoNumberTables = m_recSelectW.Rows.Count

            If m_recSelectW.Rows.Count > 0 Then
                For shoT = 0 To m_recSelectW.Rows.Count - 1
                    ' Stored one-based so that shoT from 1 to shoNumberTables lines up with
                    ' strTable(shoT) below.
                    strTable(shoT + 1) = Trim(m_recSelectW.Rows(shoT).Item("TableName").ToString)
                Next
            End If

            If shoNumberTables > 0 Then
                shoDB = 1
                ' Outer loop over slots, inner loop over tables, innermost loop over online rows.
                ' Stop flags are tested at each level, so a shutdown or relog request is noticed
                ' at the next slot, table or record.
                Do While shoDB <= 5

                    Application.DoEvents()

                    If p_shoNeedRestart = 1 Or p_shoReLog = 1 Or p_shoInternetDown = 1 Or p_shoCloseDateCheckA = 1 Or p_shoNormalClose = 1 Then
                        p_shoRecordCheckRunningA = 0
                        m_shoStartTimer = 1
                        Exit Sub
                    End If

                    Application.DoEvents()

                    ' Set for every slot before any online call, so ReadOnline, WriteOnline and
                    ' their H forms target this slot while m_shoUseDatabase is 0.
                    m_shoDataBase = shoDB

                    ' Slots dropped by the online-ID or date filter skip all table work but still
                    ' advance the loop.
                    If shoDBCheck(shoDB) = 1 Then
                        For shoT = 1 To shoNumberTables

                            If p_shoNeedRestart = 1 Or p_shoReLog = 1 Or p_shoInternetDown = 1 Or p_shoCloseDateCheckA = 1 Or p_shoNormalClose = 1 Then
                                p_shoRecordCheckRunningA = 0
                                m_shoStartTimer = 1
                                Exit Sub
                            End If

                            ' Fetches the key and RecordStamp of every online row for this slot's
                            ' OnlineID; the online side drives the comparison.
                            strSQLLook = "SELECT " & strField & ", RecordStamp" & " FROM " & strTable(shoT)
                            strSQLLook += " WHERE OnlineID = '" & SqlText(p_strOnlineID(m_shoDataBase)) & "';"

                            m_strSQL = strSQLLook
                            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber

                            Application.DoEvents()

                            ' R sends the rows to m_recSelectR. The read routines clear this flag
                            ' on return, so it is set again before each read.
                            m_strWhichRead = "R"
                            ' ReviewsRemarks, matched without regard to case, is read and written
                            ' through the H connections, and every other table uses the plain
                            ' ones. The same test routes the stamp write, the main lookup and the
                            ' queue insert below.
                            If UCase(strTable(shoT)) = UCase("ReviewsRemarks") Then
                                ReadOnlineH()
                            Else
                                ReadOnline()
                            End If

                            ' No online rows for this slot and table means there is nothing to
                            ' compare, and the loop moves to the next table.
                            If m_recSelectR.Rows.Count > 0 Then
                                For shoForNum = 0 To m_recSelectR.Rows.Count - 1
                                    If p_shoNeedRestart = 1 Or p_shoReLog = 1 Or p_shoInternetDown = 1 Or p_shoCloseDateCheckA = 1 Or p_shoNormalClose = 1 Then
                                        p_shoRecordCheckRunningA = 0
                                        m_shoStartTimer = 1
                                        Exit Sub
                                    End If

                                    Application.DoEvents()

                                    Application.DoEvents()
                                    ' Progress text for the global label, rebuilt for each record.
                                    ' For example, the fifth of 40 rows in the second of 7 tables
                                    ' shows Table (name) 2 of 7 and Record 5 of 40, followed by
                                    ' the running queued count.
                                    p_strlblCheckA = "List " & Trim(shoPass) & " of 3 (" & strField & ")" & vbCrLf
                                    p_strlblCheckA += "Table (" & strTable(shoT) & ") " & shoT & " of " & shoNumberTables & vbCrLf

                                    p_strlblCheckA += "Record " & shoForNum + 1 & " of " & m_recSelectR.Rows.Count & vbCrLf
                                    p_strlblCheckA += "Sync Number: " & Trim(lngRecordCount)

                                    Application.DoEvents()

                                    If p_shoCloseDateCheckA = 1 Or p_shoReLog = 1 Then
                                        p_shoRecordCheckRunningA = 0
                                        m_shoStartTimer = 1
                                        Exit Sub
                                    End If

                                    ' Columns are read by name, and a database null becomes an
                                    ' empty string through ToString, so a null RecordStamp takes
                                    ' the no-stamp branch.
                                    strRecordID = Trim(m_recSelectR.Rows(shoForNum).Item(strField).ToString)
                                    strChangeStamp = Trim(m_recSelectR.Rows(shoForNum).Item("RecordStamp").ToString)

                                    ' An online row without a stamp gets the current time written
                                    ' to it online. That time becomes the online date for the
                                    ' comparison below, so the main copy counts as older unless
                                    ' its own stamp is later than now.
                                    If strChangeStamp = "" Then

                                        Application.DoEvents()
                                        dteOnlineDateStamp = Now()
                                        Application.DoEvents()
                                        p_strlblTestA = strTable(shoT) & "   no online record stamp"

                                        Application.DoEvents()
                                        strSQLLook = "UPDATE " & strTable(shoT)
                                        ' The date is turned into text by VB's default Date to
                                        ' String conversion and then quoted; the key and online ID
                                        ' go through SqlText.
                                        strSQLLook += " SET RecordStamp = " & "'" & dteOnlineDateStamp & "'"
                                        strSQLLook += " WHERE " & strField & " = " & "'" & SqlText(strRecordID) & "'"
                                        strSQLLook += " AND OnlineID = '" & SqlText(p_strOnlineID(m_shoDataBase)) & "';"

                                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber

                                        Application.DoEvents()

                                        m_strSQL = strSQLLook
                                        ' The stamp write goes through the online write routine
                                        ' for this slot, so OnlineSQL may rewrite the text first.
                                        If UCase(strTable(shoT)) = UCase("ReviewsRemarks") Then
                                            WriteOnlineH()
                                        Else
                                            WriteOnline()
                                        End If

                                    Else

                                        ' CDate parses the stored online stamp with the current
                                        ' culture's date rules.
                                        dteOnlineDateStamp = CDate(strChangeStamp)

                                    End If

                                    Application.DoEvents()

                                    ' Looks up the same key and online ID on the main or history
                                    ' side to get its stamp.
                                    strSQLLook = "SELECT RecordStamp FROM " & strTable(shoT) _
                                    & " WHERE " & strField & " = " & "'" & SqlText(strRecordID) & "'"
                                    strSQLLook += " AND OnlineID = '" & SqlText(p_strOnlineID(m_shoDataBase)) & "';"

                                    m_strSQL = strSQLLook
                                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber

                                    Application.DoEvents()

                                    ' With p_shoNoConnection at 1 these reads return an empty
                                    ' table, which the next test treats as a missing record.
                                    ' WriteOnline then also returns at once, so nothing is queued.
                                    If UCase(strTable(shoT)) = UCase("ReviewsRemarks") Then
                                        ReadMainH()
                                    Else
                                        ReadMain()
                                    End If

                                    ' shoCheck is reused as the per-record queue flag: 1 for
                                    ' missing, unstamped or older on the main side.
                                    shoCheck = 0

                                    If m_recSelectMain.Rows.Count = 0 Then
                                        shoCheck = 1
                                        p_strlblTestA = "Does not exist in local     m_strSQL = " & m_strSQL
                                    End If

                                    ' Only the first matching main row is compared, even when the
                                    ' key matches several.
                                    If m_recSelectMain.Rows.Count > 0 Then
                                        strChangeStamp = Trim(m_recSelectMain.Rows(0).Item("RecordStamp").ToString)
                                        If strChangeStamp = "" Then
                                            shoCheck = 1
                                            p_strlblTestA = "Does not have local date     m_strSQL = " & m_strSQL
                                            Application.DoEvents()
                                        Else
                                            ' Date.Parse uses the current culture, as CDate does
                                            ' for the online stamp, so both sides are read under
                                            ' the same rules.
                                            dteLocalDateStamp = Date.Parse(strChangeStamp)
                                            ' Only a strictly newer online stamp queues the
                                            ' record. Worked case: online 10:00 against main 09:00
                                            ' queues it, while equal stamps or a main stamp of
                                            ' 11:00 do not.
                                            If dteOnlineDateStamp > dteLocalDateStamp Then
                                                p_strlblTestA = "Dates don't match     Table = " & strTable(shoT) & "    dteOnlineDateStamp = :" & dteOnlineDateStamp & ":     " _
                                            & "dteLocalDateStamp = :" & dteLocalDateStamp & ":    strRecordID = " & strRecordID
                                                shoCheck = 1
                                                Application.DoEvents()
                                            End If
                                        End If
                                    End If

                                    Application.DoEvents()

                                    ' The queue row goes to DranoRenRI in the online database for
                                    ' m_shoDataBase, not the local one. The table name is used
                                    ' exactly as read from RPTablesLocal. A local read that failed
                                    ' three times set p_shoCloseDateCheckA and queues nothing.
                                    If shoCheck = 1 And p_shoCloseDateCheckA = 0 Then
                                        Application.DoEvents()
                                        ' The key, this slot's online ID and p_strCompanyID go
                                        ' through SqlText before they are quoted into the row.
                                        strSQLLook = "INSERT INTO DranoRenRI ("
                                        strSQLLook += "RecordID, OnlineID, WhoFor, WhichTable"
                                        strSQLLook += ") VALUES ("
                                        strSQLLook += "'" & SqlText(strRecordID) & "'"
                                        strSQLLook += ", '" & SqlText(p_strOnlineID(m_shoDataBase)) & "'"
                                        strSQLLook += ", '" & SqlText(p_strCompanyID) & "'"
                                        strSQLLook += ", '" & strTable(shoT) & "'"
                                        strSQLLook += ");"

                                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                                        m_strSQL = strSQLLook
                                        If UCase(strTable(shoT)) = UCase("ReviewsRemarks") Then
                                            WriteOnlineH()
                                        Else
                                            WriteOnline()
                                        End If

                                        ' Counts queue inserts across all slots and tables for the
                                        ' progress text. A write that fails three times still
                                        ' counts, but it has set p_shoCloseDateCheckA, which ends
                                        ' the run at the next stop check.
                                        lngRecordCount += 1

                                        Application.DoEvents()
                                    End If

                                Next
                            End If

                        Next

                        Application.DoEvents()

                    End If

                    shoDB += 1
                Loop

            End If

        Next

        ' A read or write that failed three times set p_shoCloseDateCheckA, so the databases are
        ' not marked as checked.
        If p_shoNeedRestart = 1 Or p_shoReLog = 1 Or p_shoInternetDown = 1 Or p_shoCloseDateCheckA = 1 Or p_shoNormalClose = 1 Then
            p_shoRecordCheckRunningA = 0
            m_shoStartTimer = 1
            Exit Sub
        End If

        ' Today's date is written only when both other checks report done. Otherwise the run still
        ' finishes as done, but each DBnDate keeps its old value, so the next run checks those
        ' slots again.
        If p_shoRecordDateCheckDoneID = 1 And p_shoRecordDateCheckDoneRI = 1 Then

            shoDB = 1

            Do While shoDB <= 5

                If shoDBCheck(shoDB) = 1 Then

                    Application.DoEvents()

                    ' Stamps each checked slot with today's date, such as DB3Date for slot 3, so
                    ' the date filter above skips that slot until the next day.
                    strSQLLook = "UPDATE ProgramSettings SET DB" & Trim(shoDB) & "Date = '" & Today() & "';"

                    m_strSQL = strSQLLook
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber

                    Application.DoEvents()

                    ' A third failure here sets p_shoCloseDateCheckA, but the run still reaches
                    ' the normal end below.
                    WriteMain()

                End If

                shoDB += 1
            Loop

        End If

' Normal end: the final count stays in the label, the done and close flags are set, and
' m_shoStartTimer lets TimerCheck4ShutDown close the form.
SkipIt:

        Application.DoEvents()

        p_strlblCheckA = "Sync Number: " & Trim(lngRecordCount)

        p_shoCloseDateCheckA = 1
        p_shoRecordDateCheckDoneA = 1
        p_shoRecordCheckRunningA = 0
        m_shoStartTimer = 1

    End Sub

    ''' <summary>
    ''' Opens the main connection with up to three attempts, sleeping p_shoTimer ms between them;
    ''' with p_shoTimer = 1000 it gives up after about 2 s of waiting. The third failure sets
    ''' p_shoNoConnection. The other open routines except GetConnectionW, ReadMain, ReadMainH and
    ''' all three write routines test that flag and return at once.
    ''' </summary>
    Private Sub GetConnection()

        ' Once any connection has given up, this form makes no further open attempts.
        If p_shoNoConnection = 1 Then Exit Sub

        ' Closing a Broken connection returns it to Closed, so the open path below can run.
        If m_Connection.State = ConnectionState.Broken Then
            m_Connection.Close()
        End If

        If m_Connection.State = ConnectionState.Closed Then

            ' Reapplied before each open; an OleDbConnection accepts a new string only while it is
            ' closed, which this branch ensures.
            m_Connection.ConnectionString = p_strOnlinePath
            Try
                m_Connection.Open()
            Catch excp1 As Exception
                System.Threading.Thread.Sleep(p_shoTimer)
                Try
                    m_Connection.Open()
                Catch excp2 As Exception
                    System.Threading.Thread.Sleep(p_shoTimer)
                    Try
                        m_Connection.Open()
                    Catch excp3 As Exception
                        ' p_shoInternetDown is shared with the other open routines, so the message
                        ' shows only when no earlier failure has set that flag.
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmRecordDateCheck - Unable to connect to Main database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Same three-attempt open as GetConnection, for the history connection that ReadMainH uses.
    ''' Its failure sets the same global flags, so it also stops work on the main database.
    ''' </summary>
    Private Sub GetConnectionH()

        If p_shoNoConnection = 1 Then Exit Sub

        If m_ConnectionH.State = ConnectionState.Broken Then
            m_ConnectionH.Close()
        End If

        If m_ConnectionH.State = ConnectionState.Closed Then

            ' p_strOnlinePathH is reapplied before each open, as the main path is in
            ' GetConnection.
            m_ConnectionH.ConnectionString = p_strOnlinePathH
            Try
                m_ConnectionH.Open()
            Catch excp1 As Exception
                System.Threading.Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionH.Open()
                Catch excp2 As Exception
                    System.Threading.Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionH.Open()
                    Catch excp3 As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmRecordDateCheck - Unable to connect to History database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Makes a single attempt, with no wait and no p_shoNoConnection check. A failure shows a
    ''' message and sets the close flag; the list read that follows then ends the run.
    ''' </summary>
    Private Sub GetConnectionW()

        ' A Broken connection is closed first so that the Closed test below can reopen it.
        If m_ConnectionW.State = ConnectionState.Broken Then
            m_ConnectionW.Close()
        End If
        Try
            If m_ConnectionW.State = ConnectionState.Closed Then
                m_ConnectionW.Open()
            End If
        Catch Excep As Exception
            MsgBox("There is an error connecting to the W database in the RecordDateCheck routine in DranoRen program")
            p_shoCloseDateCheckA = 1
        End Try
    End Sub

    ''' <summary>
    ''' Clears first, so an early return for no connection leaves callers an empty table. Each retry
    ''' waits p_shoTimer * 2 ms: with p_shoTimer = 1000 that is 2 s per retry, up to 4 s over three
    ''' fills. The third failure sets p_shoCloseDateCheckA, which stops the check, and shows a
    ''' message only when p_shoShowError is 1.
    ''' </summary>
    Private Sub ReadMain()

        m_recSelectMain.Clear()

        If p_shoNoConnection = 1 Then Exit Sub

        ' GetConnection may give up and set p_shoNoConnection, so every Fill below tests the flag
        ' again and leaves an empty table in that case.
        If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
            GetConnection()
        End If
        ' The adapter is rebuilt from the current m_strSQL. A connection that is still closed is
        ' opened by Fill itself for the duration of the call.
        m_daDataAdapterMain = New OleDbDataAdapter(m_strSQL, m_Connection)
        m_recSelectMain.Clear()
        Try
            If p_shoNoConnection = 0 Then m_daDataAdapterMain.Fill(m_recSelectMain)
        Catch excp1 As Exception
            ' Retries reuse the same adapter and do not call GetConnection; clearing first keeps
            ' rows from a partly failed fill out of the result.
            System.Threading.Thread.Sleep(p_shoTimer * 2)
            Try
                m_recSelectMain.Clear()
                If p_shoNoConnection = 0 Then m_daDataAdapterMain.Fill(m_recSelectMain)
            Catch excp2 As Exception
                System.Threading.Thread.Sleep(p_shoTimer * 2)
                Try
                    m_recSelectMain.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterMain.Fill(m_recSelectMain)
                Catch excp3 As Exception
                    If p_shoShowError = 1 Then
                        MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & _
                    "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & excp3.Message & _
                    "    " & excp3.StackTrace & "    " & excp3.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & _
                    "       Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                    End If
                    p_shoCloseDateCheckA = 1
                End Try
            End Try
        End Try

    End Sub

    ''' <summary>
    ''' Same three-attempt read as ReadMain, run on the history connection into the same
    ''' m_recSelectMain, so the caller reads either result in the same way.
    ''' </summary>
    Private Sub ReadMainH()

        m_recSelectMain.Clear()

        If p_shoNoConnection = 1 Then Exit Sub

        ' GetConnectionH shares p_shoNoConnection with the main connection, so a failed history
        ' open also empties later main reads.
        If m_ConnectionH.State = ConnectionState.Closed Or m_ConnectionH.State = ConnectionState.Broken Then
            GetConnectionH()
        End If
        m_daDataAdapterMain = New OleDbDataAdapter(m_strSQL, m_ConnectionH)
        m_recSelectMain.Clear()
        Try
            If p_shoNoConnection = 0 Then m_daDataAdapterMain.Fill(m_recSelectMain)
        Catch excp1 As Exception
            ' The waits follow ReadMain's rule: p_shoTimer * 2 ms before each of the two retries.
            System.Threading.Thread.Sleep(p_shoTimer * 2)
            Try
                m_recSelectMain.Clear()
                If p_shoNoConnection = 0 Then m_daDataAdapterMain.Fill(m_recSelectMain)
            Catch excp2 As Exception
                System.Threading.Thread.Sleep(p_shoTimer * 2)
                Try
                    m_recSelectMain.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterMain.Fill(m_recSelectMain)
                Catch excp3 As Exception
                    If p_shoShowError = 1 Then
                        MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & _
                    "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & excp3.Message & _
                    "    " & excp3.StackTrace & "    " & excp3.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & _
                    "       Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                    End If
                    p_shoCloseDateCheckA = 1
                End Try
            End Try
        End Try

    End Sub

    ''' <summary>
    ''' Fills m_recSelectR or m_recSelect from the online database of the chosen slot, with up to
    ''' three attempts. Between attempts it waits p_shoTimer * 2 ms and reopens the slot's
    ''' connection if it is Closed or Broken.
    ''' </summary>
    Private Sub ReadOnline()

        ' The target is cleared first, so rows from an earlier table never mix into this result.
        Select Case UCase(m_strWhichRead)
            Case UCase("R")
                m_recSelectR.Clear()
            Case Else
                m_recSelect.Clear()
        End Select

        ' Must come before OnlineSQL, which looks up p_shoUseLocalOnline by the chosen slot.
        If m_shoUseDatabase = 0 Then m_shoUseDatabase = m_shoDataBase

        OnlineSQL()

        ' Each slot number picks its own connection, opened on demand through its GetConnectionDB
        ' routine.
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
                Case UCase("R")
                    m_daDataAdapterOnline.Fill(m_recSelectR)
                Case Else
                    m_daDataAdapterOnline.Fill(m_recSelect)
            End Select
        Catch excp1 As Exception
            ' Before the second attempt the slot's connection is reopened only if it is Closed or
            ' Broken; an Open connection is reused as it is.
            System.Threading.Thread.Sleep(p_shoTimer * 2)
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
            Catch excp2 As Exception
                ' Same wait and conditional reopen before the third and last attempt.
                System.Threading.Thread.Sleep(p_shoTimer * 2)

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
                Catch excp3 As Exception
                    ' The last online read failure always shows this message, whatever
                    ' p_shoShowError says, and does not close the form. The caller carries on with
                    ' whatever the target table holds after the failed fills, until its next stop
                    ' check sees p_shoCloseDateCheckA.
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & _
                "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & excp3.Message & _
                "    " & excp3.StackTrace & "    " & excp3.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & _
                "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                    p_shoCloseDateCheckA = 1
                End Try
            End Try
        End Try

        ' Reset on every return, so the next online call falls back to m_shoDataBase and the next
        ' caller must choose R again.
        m_shoUseDatabase = 0
        m_strWhichRead = ""

    End Sub

    ''' <summary>
    ''' Same three-attempt online read as ReadOnline, over the history connections of the chosen
    ''' slot; the worker uses it for ReviewsRemarks only. Its final failure shows its message
    ''' whatever p_shoShowError says, and sets p_shoCloseDateCheckA.
    ''' </summary>
    Private Sub ReadOnlineH()

        Select Case UCase(m_strWhichRead)
            Case UCase("R")
                m_recSelectR.Clear()
            Case Else
                m_recSelect.Clear()
        End Select

        ' The slot fallback and OnlineSQL run in the same order as in ReadOnline.
        If m_shoUseDatabase = 0 Then m_shoUseDatabase = m_shoDataBase

        OnlineSQL()

        ' Picks the slot's history connection and opens it through GetConnectionDB1H to DB5H when
        ' needed.
        Select Case m_shoUseDatabase
            Case 1
                If m_ConnectionDB1H.State = ConnectionState.Closed Or m_ConnectionDB1H.State = ConnectionState.Broken Then
                    GetConnectionDB1H()
                End If
                m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB1H)
            Case 2
                If m_ConnectionDB2H.State = ConnectionState.Closed Or m_ConnectionDB2H.State = ConnectionState.Broken Then
                    GetConnectionDB2H()
                End If
                m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB2H)
            Case 3
                If m_ConnectionDB3H.State = ConnectionState.Closed Or m_ConnectionDB3H.State = ConnectionState.Broken Then
                    GetConnectionDB3H()
                End If
                m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB3H)
            Case 4
                If m_ConnectionDB4H.State = ConnectionState.Closed Or m_ConnectionDB4H.State = ConnectionState.Broken Then
                    GetConnectionDB4H()
                End If
                m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB4H)
            Case 5
                If m_ConnectionDB5H.State = ConnectionState.Closed Or m_ConnectionDB5H.State = ConnectionState.Broken Then
                    GetConnectionDB5H()
                End If
                m_daDataAdapterOnline = New OleDbDataAdapter(m_strSQL, m_ConnectionDB5H)
        End Select

        Try

            Select Case UCase(m_strWhichRead)
                Case UCase("R")
                    m_daDataAdapterOnline.Fill(m_recSelectR)
                Case Else
                    m_daDataAdapterOnline.Fill(m_recSelect)
            End Select
        Catch excp1 As Exception
            ' Waits p_shoTimer * 2 ms, then reopens the slot's history connection only if it is
            ' Closed or Broken.
            System.Threading.Thread.Sleep(p_shoTimer * 2)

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
            Catch excp2 As Exception
                System.Threading.Thread.Sleep(p_shoTimer * 2)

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
                Catch excp3 As Exception
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & _
                "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & excp3.Message & _
                "    " & excp3.StackTrace & "    " & excp3.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & _
                "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                    p_shoCloseDateCheckA = 1
                End Try
            End Try
        End Try

        ' Cleared on return, as in ReadOnline.
        m_shoUseDatabase = 0
        m_strWhichRead = ""

    End Sub

    ''' <summary>
    ''' Opens online slot 1 with up to three attempts p_shoTimer ms apart, taking p_strOnlinePathDB1
    ''' at open time. A third failure sets the shared p_shoNoConnection, so one unreachable slot
    ''' also stops main writes and the online writes of every other slot.
    ''' </summary>
    Private Sub GetConnectionDB1()

        If p_shoNoConnection = 1 Then Exit Sub

        If m_ConnectionDB1.State = ConnectionState.Broken Then
            m_ConnectionDB1.Close()
        End If

        If m_ConnectionDB1.State = ConnectionState.Closed Then

            ' The connection was built with an empty string, so this assignment is what points it
            ' at slot 1.
            m_ConnectionDB1.ConnectionString = p_strOnlinePathDB1
            Try
                m_ConnectionDB1.Open()
            Catch excp1 As Exception
                System.Threading.Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB1.Open()
                Catch excp2 As Exception
                    System.Threading.Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB1.Open()
                    Catch excp3 As Exception
                        ' p_shoInternetDown is shared with the other open routines, so this
                        ' message shows only when no earlier failure has set it.
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmRecordDateCheck - Unable to connect to DB1 database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Slot 2 version of GetConnectionDB1: the same three attempts and flags, using
    ''' p_strOnlinePathDB2.
    ''' </summary>
    Private Sub GetConnectionDB2()

        If p_shoNoConnection = 1 Then Exit Sub

        If m_ConnectionDB2.State = ConnectionState.Broken Then
            m_ConnectionDB2.Close()
        End If

        If m_ConnectionDB2.State = ConnectionState.Closed Then

            ' Assigned only while Closed, the one state in which the string may change.
            m_ConnectionDB2.ConnectionString = p_strOnlinePathDB2
            Try
                m_ConnectionDB2.Open()
            Catch excp1 As Exception
                System.Threading.Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB2.Open()
                Catch excp2 As Exception
                    System.Threading.Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB2.Open()
                    Catch excp3 As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmRecordDateCheck - Unable to connect to DB2 database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Slot 3 version: three attempts p_shoTimer ms apart from p_strOnlinePathDB3, with the same
    ''' shared failure flags.
    ''' </summary>
    Private Sub GetConnectionDB3()

        If p_shoNoConnection = 1 Then Exit Sub

        If m_ConnectionDB3.State = ConnectionState.Broken Then
            m_ConnectionDB3.Close()
        End If

        If m_ConnectionDB3.State = ConnectionState.Closed Then

            ' Until this runs for the first time the slot 3 connection has no database to reach.
            m_ConnectionDB3.ConnectionString = p_strOnlinePathDB3
            Try
                m_ConnectionDB3.Open()
            Catch excp1 As Exception
                System.Threading.Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB3.Open()
                Catch excp2 As Exception
                    System.Threading.Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB3.Open()
                    Catch excp3 As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmRecordDateCheck - Unable to connect to DB3 database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Slot 4 version: with p_shoTimer = 500 the two waits add up to 1 s before it gives up and
    ''' sets p_shoNoConnection.
    ''' </summary>
    Private Sub GetConnectionDB4()

        If p_shoNoConnection = 1 Then Exit Sub

        If m_ConnectionDB4.State = ConnectionState.Broken Then
            m_ConnectionDB4.Close()
        End If

        If m_ConnectionDB4.State = ConnectionState.Closed Then

            ' Taken from p_strOnlinePathDB4 at each open, so a changed global is picked up on the
            ' next reopen.
            m_ConnectionDB4.ConnectionString = p_strOnlinePathDB4
            Try
                m_ConnectionDB4.Open()
            Catch excp1 As Exception
                System.Threading.Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB4.Open()
                Catch excp2 As Exception
                    System.Threading.Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB4.Open()
                    Catch excp3 As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmRecordDateCheck - Unable to connect to DB4 database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Slot 5 version, with the same three attempts and the same shared failure flags as the other
    ''' slots.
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
            Catch excp1 As Exception
                System.Threading.Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB5.Open()
                Catch excp2 As Exception
                    System.Threading.Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB5.Open()
                    Catch excp3 As Exception
                        ' The critical message appears only if no earlier open failure in any
                        ' routine has set p_shoInternetDown.
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmRecordDateCheck - Unable to connect to DB5 database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try

        End If

    End Sub

    ''' <summary>
    ''' History connection for slot 1, opened the same way from p_strOnlinePathDB1H; ReadOnlineH and
    ''' WriteOnlineH call it for ReviewsRemarks work.
    ''' </summary>
    Private Sub GetConnectionDB1H()

        If p_shoNoConnection = 1 Then Exit Sub

        If m_ConnectionDB1H.State = ConnectionState.Broken Then
            m_ConnectionDB1H.Close()
        End If

        If m_ConnectionDB1H.State = ConnectionState.Closed Then

            m_ConnectionDB1H.ConnectionString = p_strOnlinePathDB1H
            Try
                m_ConnectionDB1H.Open()
            Catch excp1 As Exception
                System.Threading.Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB1H.Open()
                Catch excp2 As Exception
                    System.Threading.Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB1H.Open()
                    Catch excp3 As Exception
                        ' A failure here sets the same p_shoNoConnection as the plain connections,
                        ' so the plain online writes for every slot stop too.
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmRecordDateCheck - Unable to connect to DB1H database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try

        End If

    End Sub

    ''' <summary>
    ''' History connection for slot 2, opened from p_strOnlinePathDB2H with three attempts
    ''' p_shoTimer ms apart.
    ''' </summary>
    Private Sub GetConnectionDB2H()

        If p_shoNoConnection = 1 Then Exit Sub

        If m_ConnectionDB2H.State = ConnectionState.Broken Then
            m_ConnectionDB2H.Close()
        End If

        If m_ConnectionDB2H.State = ConnectionState.Closed Then

            ' The connection starts with an empty string, so this is the first point at which it
            ' names a database.
            m_ConnectionDB2H.ConnectionString = p_strOnlinePathDB2H
            Try
                m_ConnectionDB2H.Open()
            Catch excp1 As Exception
                System.Threading.Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB2H.Open()
                Catch excp2 As Exception
                    System.Threading.Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB2H.Open()
                    Catch excp3 As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmRecordDateCheck - Unable to connect to DB2H database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try

        End If

    End Sub

    ''' <summary>
    ''' History connection for slot 3; the open rules and failure flags are the same as for the
    ''' other slots.
    ''' </summary>
    Private Sub GetConnectionDB3H()

        If p_shoNoConnection = 1 Then Exit Sub

        If m_ConnectionDB3H.State = ConnectionState.Broken Then
            m_ConnectionDB3H.Close()
        End If

        If m_ConnectionDB3H.State = ConnectionState.Closed Then

            ' Reapplied on each reopen after a Broken state has been closed.
            m_ConnectionDB3H.ConnectionString = p_strOnlinePathDB3H
            Try
                m_ConnectionDB3H.Open()
            Catch excp1 As Exception
                System.Threading.Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB3H.Open()
                Catch excp2 As Exception
                    System.Threading.Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB3H.Open()
                    Catch excp3 As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmRecordDateCheck - Unable to connect to DB3H database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try

        End If

    End Sub

    ''' <summary>
    ''' History connection for slot 4, opened from p_strOnlinePathDB4H with the same retry and flag
    ''' rules.
    ''' </summary>
    Private Sub GetConnectionDB4H()

        If p_shoNoConnection = 1 Then Exit Sub

        If m_ConnectionDB4H.State = ConnectionState.Broken Then
            m_ConnectionDB4H.Close()
        End If

        If m_ConnectionDB4H.State = ConnectionState.Closed Then

            ' Set only while Closed, where OleDbConnection allows the string to change.
            m_ConnectionDB4H.ConnectionString = p_strOnlinePathDB4H
            Try
                m_ConnectionDB4H.Open()
            Catch excp1 As Exception
                System.Threading.Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB4H.Open()
                Catch excp2 As Exception
                    System.Threading.Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB4H.Open()
                    Catch excp3 As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmRecordDateCheck - Unable to connect to DB4H database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try

        End If

    End Sub

    ''' <summary>
    ''' History connection for slot 5, the last of the ten online opens, with the same three
    ''' attempts and shared flags.
    ''' </summary>
    Private Sub GetConnectionDB5H()

        If p_shoNoConnection = 1 Then Exit Sub

        If m_ConnectionDB5H.State = ConnectionState.Broken Then
            m_ConnectionDB5H.Close()
        End If

        If m_ConnectionDB5H.State = ConnectionState.Closed Then

            ' p_strOnlinePathDB5H is read at open time rather than at construction.
            m_ConnectionDB5H.ConnectionString = p_strOnlinePathDB5H
            Try
                m_ConnectionDB5H.Open()
            Catch excp1 As Exception
                System.Threading.Thread.Sleep(p_shoTimer)
                Try
                    m_ConnectionDB5H.Open()
                Catch excp2 As Exception
                    System.Threading.Thread.Sleep(p_shoTimer)
                    Try
                        m_ConnectionDB5H.Open()
                    Catch excp3 As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmRecordDateCheck - Unable to connect to DB5H database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                    End Try
                End Try
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Turns bare TRUE and FALSE literals in m_strSQL into quoted strings, for online databases not
    ''' flagged in p_shoUseLocalOnline. Matching is on the upper-cased raw text outside quoted
    ''' values. The replacement is always upper case.
    ''' </summary>
    Private Sub OnlineSQL()

        ' Slots flagged 1 keep their SQL unchanged. The flag is looked up by m_shoUseDatabase,
        ' which is why the online routines resolve the slot fallback before calling here.
        If p_shoUseLocalOnline(m_shoUseDatabase) = 1 Then Exit Sub

        ' Position returned by FindOutsideQuotes; 0 ends each loop.
        Dim lngLoc As Long

        ' Each loop splices out one match and searches again until none is left. With a 1-based
        ' position p and a pattern of n characters, Left keeps p - 1 characters and Right keeps
        ' Len - p - (n - 1). Worked case: in A = TRUE; (9 characters) the match is at 3, so Left
        ' keeps two characters and Right keeps the final semicolon, giving A = 'TRUE';.
        Do
            lngLoc = FindOutsideQuotes(m_strSQL, "= TRUE")
            If lngLoc > 0 Then m_strSQL = Strings.Left(m_strSQL, lngLoc - 1) & "= '" & "TRUE" & "'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngLoc - 5)
        Loop Until lngLoc = 0

        ' The same splice for a comma list, so VALUES (1, TRUE) becomes VALUES (1, 'TRUE').
        Do
            lngLoc = FindOutsideQuotes(m_strSQL, ", TRUE")
            If lngLoc > 0 Then m_strSQL = Strings.Left(m_strSQL, lngLoc - 1) & ", '" & "TRUE" & "'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngLoc - 5)
        Loop Until lngLoc = 0

        ' FALSE is one character longer, so Right drops one more character: Len - p - 6.
        Do
            lngLoc = FindOutsideQuotes(m_strSQL, "= FALSE")
            If lngLoc > 0 Then m_strSQL = Strings.Left(m_strSQL, lngLoc - 1) & "= '" & "FALSE" & "'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngLoc - 6)
        Loop Until lngLoc = 0

        Do
            lngLoc = FindOutsideQuotes(m_strSQL, ", FALSE")
            If lngLoc > 0 Then m_strSQL = Strings.Left(m_strSQL, lngLoc - 1) & ", '" & "FALSE" & "'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngLoc - 6)
        Loop Until lngLoc = 0

        ' For <> FALSE (8 characters), Right keeps Len - p - 7. This pattern does not contain =
        ' FALSE, so the earlier loop leaves it for this one.
        Do
            lngLoc = FindOutsideQuotes(m_strSQL, "<> FALSE")
            If lngLoc > 0 Then m_strSQL = Strings.Left(m_strSQL, lngLoc - 1) & "<> '" & "FALSE" & "'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngLoc - 7)
        Loop Until lngLoc = 0

    End Sub

    ''' <summary>
    ''' Runs m_strSQL as a non-query on m_Connection, with three attempts, waiting p_shoTimer * 2 ms
    ''' and reopening between them. The third failure sets p_shoCloseDateCheckA, which stops the
    ''' check.
    ''' </summary>
    Private Sub WriteMain()

        ' With no connection it returns at once, without writing and without changing
        ' p_shoCloseDateCheckA.
        If p_shoNoConnection = 1 Then Exit Sub

        If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
            GetConnection()
        End If
        ' The shared command takes the current text, replacing whatever statement it held before.
        m_command.CommandText = m_strSQL
        Try
            If p_shoNoConnection = 0 Then m_lngReturn = m_command.ExecuteNonQuery()
        Catch excp1 As Exception
            ' Between attempts it waits p_shoTimer * 2 ms and reopens only a Closed or Broken
            ' connection. GetConnection may give up there and set p_shoNoConnection, and the next
            ' attempt's guard then skips the execute.
            System.Threading.Thread.Sleep(p_shoTimer * 2)
            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                GetConnection()
            End If
            Try
                If p_shoNoConnection = 0 Then m_lngReturn = m_command.ExecuteNonQuery()
            Catch excp2 As Exception
                System.Threading.Thread.Sleep(p_shoTimer * 2)
                If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                    GetConnection()
                End If
                Try
                    If p_shoNoConnection = 0 Then m_lngReturn = m_command.ExecuteNonQuery()
                Catch excp3 As Exception

                    If p_shoShowError = 1 Then

                        ' Lock-conflict errors reported by the database do not raise the message,
                        ' but the check still stops after the third failure.
                        If InStr(UCase(excp3.Message), UCase("could not update; currently locked")) = 0 And _
                            InStr(UCase(excp3.Message), UCase("same data at the same time")) = 0 Then

                            MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & _
                        "    WriteMain sub     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & excp3.Message & _
                        "    " & excp3.StackTrace & "    " & excp3.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & _
                        "       Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)

                        End If

                    End If
                    p_shoCloseDateCheckA = 1
                End Try
            End Try
        End Try

    End Sub

    ''' <summary>
    ''' Runs m_strSQL as a non-query on the chosen online slot, with three attempts that each test
    ''' p_shoNoConnection first. The third failure shows a message only when p_shoShowError is 1,
    ''' and sets p_shoCloseDateCheckA.
    ''' </summary>
    Private Sub WriteOnline()

        If p_shoNoConnection = 1 Then Exit Sub

        ' m_shoUseDatabase is cleared at the end of this routine, so the next ReadOnline or
        ' WriteOnline falls back to m_shoDataBase.
        If m_shoUseDatabase = 0 Then m_shoUseDatabase = m_shoDataBase

        ' OnlineSQL runs before the text is copied into the slot's command, so the rewritten form
        ' is what executes.
        OnlineSQL()

        ' A slot outside 1 to 5 matches no case, so nothing runs and no flag changes.
        Select Case m_shoUseDatabase
            Case 1
                If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                    GetConnectionDB1()
                End If
                ' Each slot has its own command, so only slot 1's text changes here.
                m_commandDB1.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB1.ExecuteNonQuery()
                Catch excp1 As Exception
                    ' Waits p_shoTimer * 2 ms (2 s with p_shoTimer = 1000) and reopens slot 1 only
                    ' if it is Closed or Broken before retrying.
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        GetConnectionDB1()
                    End If
                    Try
                        If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB1.ExecuteNonQuery()
                    Catch excp2 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                            GetConnectionDB1()
                        End If
                        Try
                            If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB1.ExecuteNonQuery()
                        Catch excp3 As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & _
                            "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & excp3.Message & _
                            "    " & excp3.StackTrace & "    " & excp3.Source & "    " & vbCrLf & "       m_strSQL = " & m_strSQL & _
                            "     Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                            End If
                            p_shoCloseDateCheckA = 1
                        End Try
                    End Try
                End Try
            Case 2
                If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                    GetConnectionDB2()
                End If
                ' Slot 2 gets the same three attempts on its own command and connection.
                m_commandDB2.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB2.ExecuteNonQuery()
                Catch excp1 As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                        GetConnectionDB2()
                    End If
                    Try
                        If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB2.ExecuteNonQuery()
                    Catch excp2 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                            GetConnectionDB2()
                        End If
                        Try
                            If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB2.ExecuteNonQuery()
                        Catch excp3 As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & _
                            "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & excp3.Message & _
                            "    " & excp3.StackTrace & "    " & excp3.Source & "    " & vbCrLf & "       m_strSQL = " & m_strSQL & _
                            "     Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                            End If
                            p_shoCloseDateCheckA = 1
                        End Try
                    End Try
                End Try
            Case 3
                If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                    GetConnectionDB3()
                End If
                ' Slot 3 gets the same three attempts on its own command and connection.
                m_commandDB3.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB3.ExecuteNonQuery()
                Catch excp1 As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                        GetConnectionDB3()
                    End If
                    Try
                        If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB3.ExecuteNonQuery()
                    Catch excp2 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                            GetConnectionDB3()
                        End If
                        Try
                            If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB3.ExecuteNonQuery()
                        Catch excp3 As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & _
                            "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & excp3.Message & _
                            "    " & excp3.StackTrace & "    " & excp3.Source & "    " & vbCrLf & "       m_strSQL = " & m_strSQL & _
                            "     Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                            End If
                            p_shoCloseDateCheckA = 1
                        End Try
                    End Try
                End Try
            Case 4
                If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                    GetConnectionDB4()
                End If
                ' Slot 4 gets the same three attempts on its own command and connection.
                m_commandDB4.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB4.ExecuteNonQuery()
                Catch excp1 As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                        GetConnectionDB4()
                    End If
                    Try
                        If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB4.ExecuteNonQuery()
                    Catch excp2 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                            GetConnectionDB4()
                        End If
                        Try
                            If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB4.ExecuteNonQuery()
                        Catch excp3 As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & _
                            "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & excp3.Message & _
                            "    " & excp3.StackTrace & "    " & excp3.Source & "    " & vbCrLf & "       m_strSQL = " & m_strSQL & _
                            "     Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                            End If
                            p_shoCloseDateCheckA = 1
                        End Try
                    End Try
                End Try
            Case 5
                If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                    GetConnectionDB5()
                End If
                ' Slot 5 gets the same three attempts on its own command and connection.
                m_commandDB5.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB5.ExecuteNonQuery()
                Catch excp1 As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                        GetConnectionDB5()
                    End If
                    Try
                        If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB5.ExecuteNonQuery()
                    Catch excp2 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                            GetConnectionDB5()
                        End If
                        Try
                            If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB5.ExecuteNonQuery()
                        Catch excp3 As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & _
                            "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & excp3.Message & _
                            "    " & excp3.StackTrace & "    " & excp3.Source & "    " & vbCrLf & "       m_strSQL = " & m_strSQL & _
                            "     Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                            End If
                            p_shoCloseDateCheckA = 1
                        End Try
                    End Try
                End Try
        End Select

        m_shoUseDatabase = 0

    End Sub

    ''' <summary>
    ''' Same three-attempt non-query as WriteOnline, sent over the history connection of the chosen
    ''' slot; the worker uses it for ReviewsRemarks stamp writes and queue inserts.
    ''' </summary>
    Private Sub WriteOnlineH()

        If p_shoNoConnection = 1 Then Exit Sub

        ' The slot fallback resolves before OnlineSQL reads p_shoUseLocalOnline.
        If m_shoUseDatabase = 0 Then m_shoUseDatabase = m_shoDataBase

        OnlineSQL()

        Select Case m_shoUseDatabase
            Case 1
                If m_ConnectionDB1H.State = ConnectionState.Closed Or m_ConnectionDB1H.State = ConnectionState.Broken Then
                    GetConnectionDB1H()
                End If
                ' Only slot 1's history command changes; the plain command for that slot is
                ' untouched.
                m_commandDB1H.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB1H.ExecuteNonQuery()
                Catch excp1 As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB1H.State = ConnectionState.Closed Or m_ConnectionDB1H.State = ConnectionState.Broken Then
                        GetConnectionDB1H()
                    End If
                    Try
                        If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB1H.ExecuteNonQuery()
                    Catch excp2 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB1H.State = ConnectionState.Closed Or m_ConnectionDB1H.State = ConnectionState.Broken Then
                            GetConnectionDB1H()
                        End If
                        Try
                            If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB1H.ExecuteNonQuery()
                        Catch excp3 As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & _
                            "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & excp3.Message & _
                            "    " & excp3.StackTrace & "    " & excp3.Source & "    " & vbCrLf & "       m_strSQL = " & m_strSQL & _
                            "     Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                            End If
                            p_shoCloseDateCheckA = 1
                        End Try
                    End Try
                End Try
            Case 2
                If m_ConnectionDB2H.State = ConnectionState.Closed Or m_ConnectionDB2H.State = ConnectionState.Broken Then
                    GetConnectionDB2H()
                End If
                ' Slot 2's history command, with the same waits and conditional reopen.
                m_commandDB2H.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB2H.ExecuteNonQuery()
                Catch excp1 As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB2H.State = ConnectionState.Closed Or m_ConnectionDB2H.State = ConnectionState.Broken Then
                        GetConnectionDB2H()
                    End If
                    Try
                        If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB2H.ExecuteNonQuery()
                    Catch excp2 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB2H.State = ConnectionState.Closed Or m_ConnectionDB2H.State = ConnectionState.Broken Then
                            GetConnectionDB2H()
                        End If
                        Try
                            If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB2H.ExecuteNonQuery()
                        Catch excp3 As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & _
                            "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & excp3.Message & _
                            "    " & excp3.StackTrace & "    " & excp3.Source & "    " & vbCrLf & "       m_strSQL = " & m_strSQL & _
                            "     Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                            End If
                            p_shoCloseDateCheckA = 1
                        End Try
                    End Try
                End Try
            Case 3
                If m_ConnectionDB3H.State = ConnectionState.Closed Or m_ConnectionDB3H.State = ConnectionState.Broken Then
                    GetConnectionDB3H()
                End If
                ' Slot 3's history command, with the same waits and conditional reopen.
                m_commandDB3H.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB3H.ExecuteNonQuery()
                Catch excp1 As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB3H.State = ConnectionState.Closed Or m_ConnectionDB3H.State = ConnectionState.Broken Then
                        GetConnectionDB3H()
                    End If
                    Try
                        If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB3H.ExecuteNonQuery()
                    Catch excp2 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB3H.State = ConnectionState.Closed Or m_ConnectionDB3H.State = ConnectionState.Broken Then
                            GetConnectionDB3H()
                        End If
                        Try
                            If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB3H.ExecuteNonQuery()
                        Catch excp3 As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & _
                            "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & excp3.Message & _
                            "    " & excp3.StackTrace & "    " & excp3.Source & "    " & vbCrLf & "       m_strSQL = " & m_strSQL & _
                            "     Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                            End If
                            p_shoCloseDateCheckA = 1
                        End Try
                    End Try
                End Try
            Case 4
                If m_ConnectionDB4H.State = ConnectionState.Closed Or m_ConnectionDB4H.State = ConnectionState.Broken Then
                    GetConnectionDB4H()
                End If
                ' Slot 4's history command, with the same waits and conditional reopen.
                m_commandDB4H.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB4H.ExecuteNonQuery()
                Catch excp1 As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB4H.State = ConnectionState.Closed Or m_ConnectionDB4H.State = ConnectionState.Broken Then
                        GetConnectionDB4H()
                    End If
                    Try
                        If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB4H.ExecuteNonQuery()
                    Catch excp2 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB4H.State = ConnectionState.Closed Or m_ConnectionDB4H.State = ConnectionState.Broken Then
                            GetConnectionDB4H()
                        End If
                        Try
                            If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB4H.ExecuteNonQuery()
                        Catch excp3 As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & _
                            "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & excp3.Message & _
                            "    " & excp3.StackTrace & "    " & excp3.Source & "    " & vbCrLf & "       m_strSQL = " & m_strSQL & _
                            "     Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                            End If
                            p_shoCloseDateCheckA = 1
                        End Try
                    End Try
                End Try
            Case 5
                If m_ConnectionDB5H.State = ConnectionState.Closed Or m_ConnectionDB5H.State = ConnectionState.Broken Then
                    GetConnectionDB5H()
                End If
                ' Slot 5's history command, with the same waits and conditional reopen.
                m_commandDB5H.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB5H.ExecuteNonQuery()
                Catch excp1 As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB5H.State = ConnectionState.Closed Or m_ConnectionDB5H.State = ConnectionState.Broken Then
                        GetConnectionDB5H()
                    End If
                    Try
                        If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB5H.ExecuteNonQuery()
                    Catch excp2 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB5H.State = ConnectionState.Closed Or m_ConnectionDB5H.State = ConnectionState.Broken Then
                            GetConnectionDB5H()
                        End If
                        Try
                            If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB5H.ExecuteNonQuery()
                        Catch excp3 As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & _
                            "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & excp3.Message & _
                            "    " & excp3.StackTrace & "    " & excp3.Source & "    " & vbCrLf & "       m_strSQL = " & m_strSQL & _
                            "     Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                            End If
                            p_shoCloseDateCheckA = 1
                        End Try
                    End Try
                End Try
        End Select

        ' Cleared so the next call falls back to m_shoDataBase.
        m_shoUseDatabase = 0

    End Sub

    ''' <summary>
    ''' Closes each connection of the form that is Open or Broken, including the list connection;
    ''' connections that were never opened are left as they are.
    ''' </summary>
    Private Sub CloseConnections()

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
    ''' Polls on the UI thread for the worker's end signal; until m_shoStartTimer is 1, each tick
    ''' does nothing.
    ''' </summary>
    Private Sub TimerCheck4ShutDown_Tick(sender As Object, e As EventArgs) Handles TimerCheck4ShutDown.Tick

        If m_shoStartTimer = 1 Then
            ' Clears the running flag again, then closes all connections and the form. The worker
            ' sets m_shoStartTimer as the last step before it returns, so none of its statements
            ' is still running when the connections close.
            p_shoRecordCheckRunningA = 0
            CloseConnections()
            Me.Close()
        End If

    End Sub

End Class
