' Checks, for each online database that has an online ID and is due today, the RecordStamp of
' every record in the synced tables against the row reached through the main connection, and
' queues the records that need syncing into DranoRenRI. Shown starts two timers. TimerCallSub
' fires once and runs CheckRecordDatesID on a new thread. That thread reads the last check dates
' from ProgramSettings and the table list over the W connection, then walks database, table and
' record, calling the ReadMain/ReadOnline and WriteMain/WriteOnline helpers. The helpers share
' their inputs through m_strSQL, m_shoDataBase, m_shoUseDatabase, m_strWhichRead and the DataTable
' fields, so these must be set before each call, and they report failure through global flags that
' the worker tests between steps. When the worker ends it raises m_shoStartTimer, and
' TimerCheck4ShutDown then closes all connections and the form.
Imports System.Data.OleDb
Imports System.Threading

Public Class frmRecordDateCheckID

    ''' <summary>
    ''' m_Connection gets its string from p_strOnlinePath when the form is built, and GetConnection
    ''' assigns p_strOnlinePath again before each open, so a change to that global is picked up at
    ''' the next reconnect. The ProgramSettings reads, ReadMain and WriteMain all go through it.
    ''' </summary>
    Private m_Connection As New System.Data.OleDb.OleDbConnection(p_strOnlinePath)
    ''' <summary>
    ''' m_command stays bound to m_Connection for the life of the form. WriteMain only swaps its
    ''' CommandText, and GetConnection reopens the same connection object rather than making a new
    ''' one, so the binding stays valid.
    ''' </summary>
    Private m_command As New OleDb.OleDbCommand("", m_Connection)
    ''' <summary>
    ''' m_ConnectionH serves ReadMainH, the main-side read that CheckRecordDatesID uses only for the
    ''' ReviewsRemarks table.
    ''' </summary>
    Private m_ConnectionH As New System.Data.OleDb.OleDbConnection(p_strOnlinePathH)
    ''' <summary>
    ''' The W connection keeps the string it was built with. GetConnectionW never assigns
    ''' ConnectionString, so p_strOnlinePathW is read once, when the form is created.
    ''' </summary>
    Private m_ConnectionW As New System.Data.OleDb.OleDbConnection(p_strOnlinePathW)
    ''' <summary>
    ''' The five DB connections start with an empty string. GetConnectionDB1 to GetConnectionDB5
    ''' fill in p_strOnlinePathDB1 to p_strOnlinePathDB5 just before opening, so each connection
    ''' gets a usable string only through its own GetConnection routine.
    ''' </summary>
    Private m_ConnectionDB1 As New OleDbConnection("")
    ''' <summary>
    ''' Each m_commandDBn is tied to its m_ConnectionDBn here. WriteOnline picks the pair by
    ''' m_shoUseDatabase, so a command always runs on the connection with the same number.
    ''' </summary>
    Private m_commandDB1 As New OleDb.OleDbCommand("", m_ConnectionDB1)
    Private m_ConnectionDB2 As New OleDbConnection("")
    Private m_commandDB2 As New OleDb.OleDbCommand("", m_ConnectionDB2)
    Private m_ConnectionDB3 As New OleDbConnection("")
    Private m_commandDB3 As New OleDb.OleDbCommand("", m_ConnectionDB3)
    Private m_ConnectionDB4 As New OleDbConnection("")
    Private m_commandDB4 As New OleDb.OleDbCommand("", m_ConnectionDB4)
    Private m_ConnectionDB5 As New OleDbConnection("")
    Private m_commandDB5 As New OleDb.OleDbCommand("", m_ConnectionDB5)

    ''' <summary>
    ''' The DBnH connections mirror DB1 to DB5 and serve only the ReviewsRemarks table, through
    ''' ReadOnlineH and WriteOnlineH. Their strings come from p_strOnlinePathDB1H to
    ''' p_strOnlinePathDB5H when the matching GetConnection routine runs.
    ''' </summary>
    Private m_ConnectionDB1H As New OleDbConnection("")
    Private m_commandDB1H As New OleDb.OleDbCommand("", m_ConnectionDB1H)
    Private m_ConnectionDB2H As New OleDbConnection("")
    Private m_commandDB2H As New OleDb.OleDbCommand("", m_ConnectionDB2H)
    Private m_ConnectionDB3H As New OleDbConnection("")
    Private m_commandDB3H As New OleDb.OleDbCommand("", m_ConnectionDB3H)
    Private m_ConnectionDB4H As New OleDbConnection("")
    Private m_commandDB4H As New OleDb.OleDbCommand("", m_ConnectionDB4H)
    Private m_ConnectionDB5H As New OleDbConnection("")
    Private m_commandDB5H As New OleDb.OleDbCommand("", m_ConnectionDB5H)
    Private m_commandW As New OleDb.OleDbCommand("", m_ConnectionW)
    ''' <summary>
    ''' The adapters are made afresh for each query, with the SQL and connection of that moment.
    ''' m_daDataAdapterMain serves the ProgramSettings read, ReadMain and ReadMainH.
    ''' m_daDataAdapterOnline serves both ReadOnline routines, and m_daDataAdapterW reads the table
    ''' list.
    ''' </summary>
    Private m_daDataAdapter As OleDb.OleDbDataAdapter
    Private m_daDataAdapterMain As OleDb.OleDbDataAdapter
    Private m_daDataAdapterOnline As OleDb.OleDbDataAdapter
    Private m_daDataAdapterW As OleDb.OleDbDataAdapter
    ''' <summary>
    ''' m_recSelect is the target of ReadOnline and ReadOnlineH whenever m_strWhichRead is anything
    ''' but "R".
    ''' </summary>
    Private m_recSelect As New DataTable
    ''' <summary>
    ''' m_recSelectMain is shared by the ProgramSettings read, ReadMain and ReadMainH, so each fill
    ''' replaces what the previous one left. The record loop reads it right after ReadMain and
    ''' before the next read.
    ''' </summary>
    Private m_recSelectMain As New DataTable
    ''' <summary>
    ''' m_recSelectR holds the online rows of the current table and is walked by index in the record
    ''' loop. The reads made inside that loop fill m_recSelectMain instead, so it stays intact until
    ''' the next table.
    ''' </summary>
    Private m_recSelectR As New DataTable
    ''' <summary>
    ''' m_recSelectW holds the list of synced tables, filled once per pass of the j loop.
    ''' </summary>
    Private m_recSelectW As New DataTable
    ''' <summary>
    ''' m_strWhichRead picks the target table for the ReadOnline routines. They set it back to ""
    ''' when they finish.
    ''' </summary>
    Private m_strWhichRead As String
    ''' <summary>
    ''' m_strSQL is the single input of every read and write helper. OnlineSQL rewrites it in place,
    ''' so after an online call it may no longer hold the exact text that was built. The error
    ''' messages show it as it stood at the failure.
    ''' </summary>
    Private m_strSQL As String
    ''' <summary>
    ''' m_shoUseDatabase chooses the online database, 1 to 5, for the helpers, and 0 means "fall
    ''' back to m_shoDataBase". ReadOnline and ReadOnlineH put it back to 0, while the write
    ''' routines leave it set.
    ''' </summary>
    Private m_shoUseDatabase As Short
    ''' <summary>
    ''' m_strErrorLine holds the source position captured next to each statement being built and
    ''' appears in the helpers' error messages.
    ''' </summary>
    Private m_strErrorLine As String
    ''' <summary>
    ''' m_shoDataBase is the database number the record loop is working on, copied in before each
    ''' database is processed.
    ''' </summary>
    Private m_shoDataBase As Short
    ''' <summary>
    ''' m_lngReturn receives the affected-row count returned by each ExecuteNonQuery in the write
    ''' routines.
    ''' </summary>
    Private m_lngReturn As Long
    ''' <summary>
    ''' m_shoStartTimer goes from 0 to 1 when the worker finishes, and the shutdown timer polls it
    ''' from the UI thread.
    ''' </summary>
    Private m_shoStartTimer As Short

    Private Sub FrmRecordDateCheck_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
    ''' <summary>
    ''' Both timers start only once the form is shown. The form is made visible only when
    ''' p_shoShowBrisanix is 1, and otherwise stays hidden.
    ''' </summary>
    Private Sub FrmRecordDateCheck_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        If p_shoShowBrisanix = 1 Then
            Show()
            ShowInTaskbar = True
            WindowState = FormWindowState.Normal
            Show()
        Else
            Hide()
        End If

        TimerCheck4ShutDown.Enabled = True
        TimerCallSub.Enabled = True

    End Sub
    ''' <summary>
    ''' TimerCallSub is switched off before anything else, so this handler does its work once and
    ''' starts only one worker thread.
    ''' </summary>
    Private Sub TimerCallSub_Tick(sender As Object, e As EventArgs) Handles TimerCallSub.Tick
        TimerCallSub.Enabled = False
        ' A Thread created this way is a foreground thread by default, so it keeps the process
        ' alive until CheckRecordDatesID returns.
        Dim thdRecordCheck As New Thread(AddressOf CheckRecordDatesID)
        thdRecordCheck.Start()
    End Sub
    ''' <summary>
    ''' Runs on a worker thread. For each due online database and each synced table, it compares
    ''' online RecordStamp values with the local copy. It writes a row to DranoRenRI for every record
    ''' that is missing locally, has no local stamp, or is older locally. Every exit clears
    ''' p_shoRecordCheckRunningID and sets m_shoStartTimer to 1 so the shutdown timer closes the
    ''' form.
    ''' </summary>
    Private Sub CheckRecordDatesID()
        ' strField starts empty and takes its value from the Select Case inside the j loop. The
        ' online read, the local read, the stamp update and the DranoRenRI insert all use it as
        ' the key column.
        Dim strField As String = ""

        Dim strSQL As String
        Dim strDBSelect As String
        Dim strCheckDate As String
        Dim shoDB As Short
        Dim shoTable As Short
        Dim dteToday As Date
        Dim dteCheck As Date
        Dim shoCountRecords As Integer
        Dim shoMainCountRecords As Short
        Dim shoNumberDatabases As Short
        Dim strDateCheck As String
        ' strTable uses slots 1 to Rows.Count of the table list, and slot 0 is never filled. The
        ' array stops at slot 100, so the list may hold at most 100 tables.
        Dim strTable(100) As String
        Dim strRecordID As String
        Dim shoListCount As Short
        Dim i As Short
        Dim dteOnlineDateStamp As Date
        Dim dteLocalDateStamp As Date
        ' lngSyncNumber starts at 0 and counts the records queued in this run. It only feeds the
        ' status label.
        Dim lngSyncNumber As Long

        ' shoExecuteDB(i) is 1 when database i is to be checked in this run, using slots 1 to 5.
        ' It starts from "has an online ID" here and is narrowed by the date test below.
        Dim shoExecuteDB(6) As Short
        shoNumberDatabases = 0
        ' shoNumberDatabases ends as 1 when at least one of the five slots has an online ID and 0
        ' when all are blank, so it works as a yes/no flag, not a count.
        For i = 1 To 5
            shoExecuteDB(i) = 1
            If p_strOnlineID(i) = "" Then shoExecuteDB(i) = 0
            If shoExecuteDB(i) = 1 Then shoNumberDatabases = 1
        Next i

        Application.DoEvents()

        ' With no online IDs at all, the run counts as done, and the close and done flags are set
        ' as on a normal finish.
        If shoNumberDatabases = 0 Then
            p_shoCloseDateCheckID = 1
            p_shoRecordDateCheckDoneID = 1
            p_shoRecordCheckRunningID = 0
            m_shoStartTimer = 1
            Exit Sub
        End If

        ' Any of these five global flags stops the run before anything is read. Unlike the exit
        ' above, the done flag stays unset.
        If p_shoNeedRestart = 1 Or p_shoReLog = 1 Or p_shoInternetDown = 1 Or p_shoCloseDateCheckID = 1 Or p_shoNormalClose = 1 Then
            p_shoRecordCheckRunningID = 0
            m_shoStartTimer = 1
            Exit Sub
        End If

        ' The date loop runs for all five slots, including those without an online ID. Such a slot
        ' still stays 0, because the Try can only lower a slot and the Catch raises one only when
        ' an ID exists.
        For i = 1 To 5
            Application.DoEvents()
            ' strDBSelect is the database number as text, "1" to "5", used to build the column
            ' names DB1Date to DB5Date.
            strDBSelect = Trim(i)
            Dim shoDateRead As Short = 0

            Try
                Application.DoEvents()

                ' Reads the last check date of database i. Only row 0 of ProgramSettings is looked
                ' at, so the table is expected to hold a single settings row.
                strSQL = "SELECT DB" & strDBSelect & "Date FROM ProgramSettings;"
                m_strSQL = strSQL
                ' Each m_strErrorLine assignment captures the current source position from a new
                ' StackFrame, so that a failure in the helper called next can report where its SQL
                ' was built.
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                Application.DoEvents()
                If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()
                m_daDataAdapterMain = New OleDb.OleDbDataAdapter(m_strSQL, m_Connection)
                ' Fill appends rows, so the shared table is cleared first; otherwise row 0 could
                ' be left over from an earlier read.
                m_recSelectMain.Clear()

                m_daDataAdapterMain.Fill(m_recSelectMain)
                ' shoDateRead marks that the Fill itself succeeded. The Catch uses it to tell a
                ' failed read, taken as a missing column, from a failure after the read, such as
                ' an empty settings table where Rows(0) does not exist, or text that CDate cannot
                ' convert.
                shoDateRead = 1

                ' A DBNull column gives "" through ToString, which the next test turns into the
                ' fallback date.
                strDateCheck = Trim(m_recSelectMain.Rows(0)("DB" & strDBSelect & "Date").ToString)
                If strDateCheck = "" Then
                    strDateCheck = "1/1/1900"
                End If
                ' Database i is checked only when its date is before today. Example: if DB2Date
                ' holds yesterday, Today > check is true and shoExecuteDB(2) stays 1. If it holds
                ' today's date, the test is false and slot 2 becomes 0. An empty value becomes
                ' 1/1/1900, which is before today, so that database is checked.
                dteToday = Today()
                dteCheck = CDate(strDateCheck)
                If dteToday > dteCheck Then
                Else
                    shoExecuteDB(i) = 0
                End If

            Catch exRC As Exception
                ' A database with an online ID is forced to run in this pass, whatever the Try had
                ' decided.
                If p_strOnlineID(i) <> "" Then shoExecuteDB(i) = 1

                ' Any error in the Try lands here, not only a missing column. Only a failed read
                ' is taken to mean the column is missing.
                If shoDateRead = 1 Then Exit Try

                '    Add column for database date
                strSQL = "ALTER TABLE ProgramSettings" &
                         " ADD COLUMN DB" & strDBSelect & "Date Datetime;"

                ' The ALTER adds DBnDate. The UPDATE that follows writes the fallback date into
                ' every settings row.
                m_strSQL = strSQL
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                ' WriteMain runs on the main connection. If this ALTER fails three times, it
                ' raises p_shoCloseDateCheckID, the UPDATE below is still attempted, and the stop
                ' test after the date loop then ends the run.
                WriteMain()

                ' Update Program Settings
                strSQL = "UPDATE ProgramSettings SET DB" & strDBSelect & "Date = '1/1/1900';"

                m_strSQL = strSQL
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                WriteMain()

            End Try

        Next i

        ' shoDBStatusOK becomes 1 if the date loop left any database due. When none is due, the
        ' run ends as finished, with the close and done flags set, since there is nothing to check
        ' today.
        Dim shoDBStatusOK As Short
        shoDBStatusOK = 0
        For i = 1 To 5
            If shoExecuteDB(i) = 1 Then shoDBStatusOK = 1
        Next i

        Application.DoEvents()
        If shoDBStatusOK = 0 Then
            p_shoCloseDateCheckID = 1
            p_shoRecordDateCheckDoneID = 1
            p_shoRecordCheckRunningID = 0
            m_shoStartTimer = 1
            Exit Sub
        End If

        Application.DoEvents()
        ' This second stop test also catches a p_shoCloseDateCheckID raised by WriteMain during
        ' the column repair above.
        If p_shoNeedRestart = 1 Or p_shoReLog = 1 Or p_shoInternetDown = 1 Or p_shoCloseDateCheckID = 1 Or p_shoNormalClose = 1 Then
            p_shoRecordCheckRunningID = 0
            m_shoStartTimer = 1
            Exit Sub
        End If

        ' p_shoRecordCheckRunningID is raised only here, after every early exit has been passed,
        ' and each later exit lowers it again.
        p_shoRecordCheckRunningID = 1

        If p_shoCloseDateCheckID = 0 Then

            ' With j running from 3 to 3, the loop body runs once with strField set to IDNumber,
            ' so the status label always shows "List 3 of 3".
            Dim j As Integer = 3

            Application.DoEvents()

            For j = 3 To 3

                Application.DoEvents()


                ' Asks the W database for the tables marked DoesSync whose WhichFieldSync equals
                ' the current key field. Example: with strField = IDNumber, the statement ends in
                ' AND WhichFieldSync = 'IDNumber';.
                strSQL = "SELECT RPTablesLocal.*" &
                         " FROM RPTablesLocal"
                strSQL = strSQL &
                         " WHERE DoesSync = True"
                Select Case j
                    Case 1
                        strField = "RecordID"
                    Case 2
                        strField = "AccountNumber"
                    Case 3
                        strField = "IDNumber"
                End Select
                strSQL = strSQL &
                         " AND WhichFieldSync = '" & strField & "';"

                ' GetConnectionW tries once. On failure it shows a message and sets the close flag.
                ' A list that cannot be read, also when the W database did not open, ends the run
                ' here without marking it done, as nothing was checked.
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
                ' This query goes straight to the W adapter without OnlineSQL, so DoesSync = True
                ' is sent as written.
                m_daDataAdapterW = New OleDb.OleDbDataAdapter(strSQL, m_ConnectionW)
                m_recSelectW.Clear()

                Try
                    m_daDataAdapterW.Fill(m_recSelectW)
                Catch exListW As Exception
                    p_shoRecordCheckRunningID = 0
                    m_shoStartTimer = 1
                    Exit Sub
                End Try

                ' shoListCount is the table count for the loops below. With zero tables, the
                ' database loop is skipped, and the run falls through to the final stop test and
                ' the marking of dates.
                shoListCount = m_recSelectW.Rows.Count

                If m_recSelectW.Rows.Count > 0 Then
                    For i = 0 To m_recSelectW.Rows.Count - 1
                        ' Table names go into strTable(1) onward, matching shoTable, which counts
                        ' from 1.
                        strTable(i + 1) = Trim(m_recSelectW.Rows(i)("TableName").ToString)
                    Next i
                End If

                If shoListCount > 0 Then
                    ' The database loop is outermost, so all tables of database 1 are checked
                    ' before any table of database 2.
                    For shoDB = 1 To 5

                        Application.DoEvents()

                        ' Extra check on the stop button
                        If p_shoNeedRestart = 1 Or p_shoReLog = 1 Or p_shoInternetDown = 1 Or p_shoCloseDateCheckID = 1 Or p_shoNormalClose = 1 Then
                            p_shoRecordCheckRunningID = 0
                            m_shoStartTimer = 1
                            Exit Sub
                        End If

                        Application.DoEvents()
                        ' The current database goes into m_shoDataBase, and m_shoUseDatabase is
                        ' cleared, so every helper called for this database resolves to this
                        ' number.
                        m_shoDataBase = shoDB
                        m_shoUseDatabase = 0

                        ' Loop through the number of databases
                        If shoExecuteDB(shoDB) = 1 Then

                            ' Loop through the number of selected tables
                            For shoTable = 1 To shoListCount

                                ' Extra check on the stop button
                                If p_shoNeedRestart = 1 Or p_shoReLog = 1 Or p_shoInternetDown = 1 Or p_shoCloseDateCheckID = 1 Or p_shoNormalClose = 1 Then
                                    p_shoRecordCheckRunningID = 0
                                    m_shoStartTimer = 1
                                    Exit Sub
                                End If


                                ' Read online to see if table has a record that is not in the local table
                                strSQL = "SELECT " & strField & ", RecordStamp FROM " & strTable(shoTable)
                                ' Reads every record of the table for this database's OnlineID,
                                ' returning only the key field and RecordStamp. Single quotes in
                                ' the ID are doubled, so an ID containing a quote stays inside the
                                ' literal.
                                strSQL = strSQL & " WHERE OnlineID = '" & Replace(p_strOnlineID(m_shoDataBase), "'", "''") & "';"

                                m_strSQL = strSQL
                                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

                                Application.DoEvents()
                                ' Set again for each table, because the previous ReadOnline call
                                ' cleared it.
                                m_strWhichRead = "R"

                                ' ReviewsRemarks is matched without regard to case and is the only
                                ' table routed through the H connections. Every other table uses
                                ' DB1 to DB5.
                                If UCase(strTable(shoTable)) = UCase("ReviewsRemarks") Then
                                    ReadOnlineH()
                                Else
                                    ReadOnline()
                                End If

                                ' An empty online result skips straight to the next table,
                                ' including the empty table left by a read that failed. That
                                ' failure's close flag is then acted on at the next stop test.
                                If m_recSelectR.Rows.Count > 0 Then
                                    For shoCountRecords = 0 To m_recSelectR.Rows.Count - 1

                                        ' Extra check on the stop button
                                        If p_shoNeedRestart = 1 Or p_shoReLog = 1 Or p_shoInternetDown = 1 Or p_shoCloseDateCheckID = 1 Or p_shoNormalClose = 1 Then
                                            p_shoRecordCheckRunningID = 0
                                            m_shoStartTimer = 1
                                            Exit Sub
                                        End If

                                        Application.DoEvents()
                                        ' Put the list, table, and record on the label turn on as needed. This is in case it hangs.
                                        Application.DoEvents()
                                        ' Built afresh for every record. Example: on table 2 of 4,
                                        ' record 5 of 120, with 7 queued so far, the four lines
                                        ' read "List 3 of 3 (IDNumber)", "Table (name) 2 of 4",
                                        ' "Record 5 of 120" and "Sync Number: 7".
                                        p_strlblCheckID = "List " & Trim(j) & " of 3 (" & strField & ")" & vbNewLine
                                        p_strlblCheckID = p_strlblCheckID & "Table (" & strTable(shoTable) & ") " & shoTable & " of " & shoListCount & vbNewLine
                                        p_strlblCheckID = p_strlblCheckID & "Record " & shoCountRecords + 1 & " of " & m_recSelectR.Rows.Count & vbNewLine
                                        p_strlblCheckID = p_strlblCheckID & "Sync Number: " & Trim(lngSyncNumber)

                                        Application.DoEvents()

                                        ' This is so we can exit if the close button was pressed
                                        If p_shoCloseDateCheckID = 1 Or p_shoReLog = 1 Then
                                            p_shoRecordCheckRunningID = 0
                                            m_shoStartTimer = 1
                                            Exit Sub
                                        End If

                                        ' The key value and stamp come back as trimmed text. A
                                        ' DBNull stamp gives "" and takes the branch below.
                                        strRecordID = Trim(m_recSelectR.Rows(shoCountRecords).Item(strField).ToString)
                                        strCheckDate = Trim(m_recSelectR.Rows(shoCountRecords).Item("RecordStamp").ToString)

                                        ' See if there is an online record stamp, if not put one in
                                        If strCheckDate = "" Then
                                            Application.DoEvents()
                                            ' The missing online stamp is set to the current time,
                                            ' and that same value is used in the comparison below.
                                            ' Because Now() is later than any past local stamp,
                                            ' such a record is queued unless its local stamp lies
                                            ' in the future.
                                            dteOnlineDateStamp = Now()

                                            Application.DoEvents()
                                            p_strlblTestID = strTable(shoTable) & "   no online record stamp"
                                            Application.DoEvents()
                                            strSQL = "UPDATE " & strTable(shoTable)
                                            ' The date goes into the SQL as text in the current
                                            ' culture's format. The WHERE clause matches both the
                                            ' key field and the OnlineID, so only this database's
                                            ' record changes.
                                            strSQL = strSQL & " SET RecordStamp = '" & dteOnlineDateStamp & "'"
                                            strSQL = strSQL & " WHERE " & strField & " = '" & Replace(strRecordID, "'", "''") & "'"
                                            strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(m_shoDataBase), "'", "''") & "';"
                                            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

                                            ' Write the online record stamp
                                            Application.DoEvents()
                                            m_strSQL = strSQL
                                            ' The stamp is written back to the side it was read
                                            ' from: the H connection for ReviewsRemarks, the DB
                                            ' connection otherwise. m_shoUseDatabase is either 0
                                            ' or already this database here, so the write resolves
                                            ' to m_shoDataBase.
                                            If UCase(strTable(shoTable)) = UCase("ReviewsRemarks") Then
                                                WriteOnlineH()
                                            Else
                                                WriteOnline()
                                            End If
                                        Else
                                            ' Translate the online record stamp
                                            dteOnlineDateStamp = CDate(strCheckDate)
                                        End If

                                        ' Check if record exists in local
                                        Application.DoEvents()

                                        ' Uses the same key field and OnlineID as the online read,
                                        ' now sent through ReadMain or ReadMainH. When several
                                        ' local rows match, only the first is compared.
                                        strSQL = "SELECT RecordStamp FROM " & strTable(shoTable) & " WHERE " & strField & " = '" & Replace(strRecordID, "'", "''") & "'"
                                        strSQL = strSQL & " AND OnlineID = '" & Replace(p_strOnlineID(m_shoDataBase), "'", "''") & "';"
                                        m_strSQL = strSQL
                                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()

                                        Application.DoEvents()

                                        If UCase(strTable(shoTable)) = UCase("ReviewsRemarks") Then
                                            ReadMainH()
                                        Else
                                            ReadMain()     ' Find the record in the local table
                                        End If

                                        ' Three cases set shoMainCountRecords to 1 and so queue
                                        ' the record: no local row, a local row with an empty
                                        ' stamp, or an online stamp later than the local one.
                                        shoMainCountRecords = 0

                                        ' Check see if record does not exist
                                        If m_recSelectMain.Rows.Count = 0 Then
                                            shoMainCountRecords = 1
                                            p_strlblTestID = "Does not exist in local     m_strSQL = " & m_strSQL
                                        End If

                                        ' Check to see if record date does not exist
                                        If m_recSelectMain.Rows.Count > 0 Then
                                            strCheckDate = Trim(m_recSelectMain.Rows(0)("RecordStamp").ToString)
                                            If strCheckDate = "" Then
                                                shoMainCountRecords = 1
                                                p_strlblTestID = "Does not have local date     m_strSQL = " & m_strSQL
                                                Application.DoEvents()
                                            Else
                                                ' DateTime.Parse, like CDate above, uses the current
                                                ' culture. Example: online 3/5 10:00 against local
                                                ' 3/5 09:00 queues the record. Equal stamps, or a
                                                ' local stamp later than the online one, do not,
                                                ' because the test is strictly greater.
                                                dteLocalDateStamp = DateTime.Parse(strCheckDate)

                                                ' Check to see if dates don't match
                                                If dteOnlineDateStamp > dteLocalDateStamp Then
                                                    p_strlblTestID = "Dates don't match" &
                                                                 "     Table = " & strTable(shoTable) &
                                                                 "    dteOnlineDateStamp = :" & dteOnlineDateStamp & ":" &
                                                                 "     dteLocalDateStamp = :" & dteLocalDateStamp & ":" &
                                                                 "    strRecordID = " & strRecordID
                                                    shoMainCountRecords = 1
                                                    Application.DoEvents()
                                                End If
                                            End If
                                        End If

                                        Application.DoEvents()
                                        ' A local read that failed three times set
                                        ' p_shoCloseDateCheckID and queues nothing.
                                        If shoMainCountRecords = 1 And p_shoCloseDateCheckID = 0 Then

                                            Application.DoEvents()

                                            ' The queue row holds the key value (here the
                                            ' IDNumber), the OnlineID, p_strCompanyID as WhoFor,
                                            ' and the table name, each with single quotes doubled.
                                            ' It is sent with WriteOnline or WriteOnlineH, so it
                                            ' lands on the online side of this database, not on
                                            ' the main connection.
                                            strSQL = "INSERT INTO DranoRenRI ("
                                            strSQL = strSQL & "RecordID, OnlineID, WhoFor, WhichTable"
                                            strSQL = strSQL & ") VALUES ("
                                            strSQL = strSQL & "'" & Replace(strRecordID, "'", "''") & "'"
                                            strSQL = strSQL & ", '" & Replace(p_strOnlineID(m_shoDataBase), "'", "''") & "'"
                                            strSQL = strSQL & ", '" & Replace(p_strCompanyID, "'", "''") & "'"
                                            strSQL = strSQL & ", '" & Replace(strTable(shoTable), "'", "''") & "'"
                                            strSQL = strSQL & ");"
                                            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                                            m_strSQL = strSQL

                                            If UCase(strTable(shoTable)) = UCase("ReviewsRemarks") Then
                                                WriteOnlineH()
                                            Else
                                                WriteOnline()
                                            End If

                                            ' For the sync ID number
                                            lngSyncNumber = lngSyncNumber + 1
                                            Application.DoEvents()
                                        End If
                                    Next shoCountRecords
                                End If ' Done with records

                            Next shoTable ' Done with tables

                            Application.DoEvents()
                        End If ' shoExecuteDB

                    Next shoDB ' Done with databases
                End If

            Next j ' Done cycling through selection fields

            ' A read or write that failed three times set p_shoCloseDateCheckID, so the databases
            ' are not marked as checked.
            If p_shoNeedRestart = 1 Or p_shoReLog = 1 Or p_shoInternetDown = 1 Or p_shoCloseDateCheckID = 1 Or p_shoNormalClose = 1 Then
                p_shoRecordCheckRunningID = 0
                m_shoStartTimer = 1
                Exit Sub
            End If

            ' After all databases have been looped through, update program settings
            If p_shoRecordDateCheckDoneRI = 1 And p_shoRecordDateCheckDoneA = 1 Then
                For shoDB = 1 To 5
                    ' Only databases checked in this run get a new date; the others keep theirs.
                    If shoExecuteDB(shoDB) = 1 Then

                        Application.DoEvents()

                        ' Today() is joined into the SQL as text. Example: for database 3 the
                        ' statement sets DB3Date to today's date, so the date test at the top of a
                        ' later run skips database 3 until the day changes.
                        strSQL = "UPDATE ProgramSettings SET DB" & Trim(shoDB) & "Date = '" & Today() & "';"

                        m_strSQL = strSQL
                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        Application.DoEvents()

                        WriteMain()
                    End If

                Next shoDB
            End If
        End If

        Application.DoEvents()

        ' On a normal end, the final count goes to the label, and the close and done flags tell
        ' the rest of the program that this check has finished.
        p_strlblCheckID = "Sync Number: " & Trim(lngSyncNumber)
        p_shoCloseDateCheckID = 1
        p_shoRecordDateCheckDoneID = 1
        p_shoRecordCheckRunningID = 0
        m_shoStartTimer = 1


    End Sub
    ''' <summary>
    ''' Opens m_Connection if it is not already open, with up to three attempts p_shoTimer
    ''' milliseconds apart. After the third failure it sets p_shoNoConnection, which makes ReadMain,
    ''' ReadMainH, the write routines and every GetConnection routine return at once. An open
    ''' connection is left as it is.
    ''' </summary>
    Private Sub GetConnection()

        If p_shoNoConnection = 1 Then Exit Sub

        ' A Broken connection is closed first, so that it reaches Closed and is handled like any
        ' closed one.
        If m_Connection.State = ConnectionState.Broken Then m_Connection.Close()

        If m_Connection.State = ConnectionState.Closed Then

            ' ConnectionString can only be changed while the connection is closed, which is why it
            ' is assigned inside this test.
            m_Connection.ConnectionString = p_strOnlinePath

            Try
                m_Connection.Open()

            Catch exOne As Exception
                System.Threading.Thread.Sleep(p_shoTimer)

                Try
                    m_Connection.Open()

                Catch exTwo As Exception
                    System.Threading.Thread.Sleep(p_shoTimer)

                    Try
                        m_Connection.Open()

                    Catch exThree As Exception
                        ' If another routine has already raised p_shoInternetDown, no second
                        ' message appears, but p_shoNoConnection is still set.
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmRecordDateCheck - Unable to connect to Main database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                        Exit Sub
                    End Try
                End Try
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Does the same three-attempt open as GetConnection, for m_ConnectionH with p_strOnlinePathH.
    ''' A failure here sets the same global p_shoNoConnection, so it also stops work on the main and
    ''' online connections.
    ''' </summary>
    Private Sub GetConnectionH()

        If p_shoNoConnection = 1 Then Exit Sub

        If m_ConnectionH.State = ConnectionState.Broken Then m_ConnectionH.Close()

        If m_ConnectionH.State = ConnectionState.Closed Then

            ' The path is read again on each open from the closed state, as in GetConnection.
            m_ConnectionH.ConnectionString = p_strOnlinePathH

            Try
                m_ConnectionH.Open()

            Catch exOne As Exception
                System.Threading.Thread.Sleep(p_shoTimer)

                Try
                    m_ConnectionH.Open()

                Catch exTwo As Exception
                    System.Threading.Thread.Sleep(p_shoTimer)

                    Try
                        m_ConnectionH.Open()

                    Catch exThree As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmRecordDateCheck - Unable to connect to History database!", MsgBoxStyle.Critical)
                        End If
                        ' This is the only exit that leaves m_ConnectionH unopened; the caller's
                        ' Fill then runs against a connection that is not open.
                        p_shoNoConnection = 1
                        Exit Sub
                    End Try
                End Try
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Opens the W connection once, with no retry and no check of p_shoNoConnection. A failure sets
    ''' the close flag for this check but does not set p_shoNoConnection.
    ''' </summary>
    Private Sub GetConnectionW()

        If m_ConnectionW.State = ConnectionState.Broken Then m_ConnectionW.Close()

        Try
            ' Open is attempted only from Closed, so a connection that is already open passes
            ' through without a second open.
            If m_ConnectionW.State = ConnectionState.Closed Then m_ConnectionW.Open()
        Catch exErrorW As Exception
            MsgBox("There is an error connecting to the W database in the RecordDateCheck routine in DranoRen program")
            p_shoCloseDateCheckID = 1
        End Try

    End Sub
    ''' <summary>
    ''' Fills m_recSelectMain from the main connection using m_strSQL, with up to three attempts and
    ''' 2 × p_shoTimer milliseconds between them. The table is cleared before each attempt, so a
    ''' failed fill leaves no partial rows. After the third failure p_shoCloseDateCheckID is set,
    ''' which stops the check, and the message shows only when p_shoShowError is 1.
    ''' </summary>
    Private Sub ReadMain()

        ' Clearing before the connection test means an early return leaves an empty table, which
        ' CheckRecordDatesID reads as "no local row".
        m_recSelectMain.Clear()

        If p_shoNoConnection = 1 Then Exit Sub

        ' If GetConnection fails here, it sets p_shoNoConnection. The guard on each Fill below
        ' then skips the read, leaving the table empty without raising p_shoCloseDateCheckID.
        If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()
        m_daDataAdapterMain = New OleDb.OleDbDataAdapter(m_strSQL, m_Connection)
        m_recSelectMain.Clear()
        Try
            If p_shoNoConnection = 0 Then m_daDataAdapterMain.Fill(m_recSelectMain)
        Catch ex0 As Exception
            ' The retries reuse the same adapter and connection. Unlike WriteMain, no reconnect is
            ' tried between them.
            System.Threading.Thread.Sleep(p_shoTimer * 2)

            Try
                m_recSelectMain.Clear()
                If p_shoNoConnection = 0 Then m_daDataAdapterMain.Fill(m_recSelectMain)
            Catch exOne As Exception
                System.Threading.Thread.Sleep(p_shoTimer * 2)

                Try
                    m_recSelectMain.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterMain.Fill(m_recSelectMain)
                Catch exTwo As Exception

                    If p_shoShowError = 1 Then
                        MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine &
                               "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exTwo.Message & "    " &
                               exTwo.StackTrace & "    " & exTwo.Source & "    " & vbNewLine &
                               "    m_strSQL = " & m_strSQL &
                               "       Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                    End If

                    p_shoCloseDateCheckID = 1
                End Try
            End Try
        End Try
    End Sub
    ''' <summary>
    ''' Does the same three-attempt fill as ReadMain, but on m_ConnectionH. It writes into the
    ''' shared m_recSelectMain, so the caller reads a ReviewsRemarks result from the same place as
    ''' any other table.
    ''' </summary>
    Private Sub ReadMainH()

        m_recSelectMain.Clear()

        If p_shoNoConnection = 1 Then Exit Sub

        ' GetConnectionH may set p_shoNoConnection, and the Fill guards below then leave the table
        ' empty with no close flag raised.
        If m_ConnectionH.State = ConnectionState.Closed Or m_ConnectionH.State = ConnectionState.Broken Then GetConnectionH()
        m_daDataAdapterMain = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionH)
        m_recSelectMain.Clear()
        Try
            If p_shoNoConnection = 0 Then m_daDataAdapterMain.Fill(m_recSelectMain)
        Catch ex0 As Exception
            System.Threading.Thread.Sleep(p_shoTimer * 2)

            Try
                m_recSelectMain.Clear()
                If p_shoNoConnection = 0 Then m_daDataAdapterMain.Fill(m_recSelectMain)
            Catch exOne As Exception
                System.Threading.Thread.Sleep(p_shoTimer * 2)

                Try
                    m_recSelectMain.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterMain.Fill(m_recSelectMain)
                Catch exTwo As Exception

                    ' Whether the message appears depends on p_shoShowError, but the close flag
                    ' below is raised in every case.
                    If p_shoShowError = 1 Then
                        MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine &
                               "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exTwo.Message & "    " &
                               exTwo.StackTrace & "    " & exTwo.Source & "    " & vbNewLine &
                               "    m_strSQL = " & m_strSQL &
                               "       Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                    End If

                    p_shoCloseDateCheckID = 1
                End Try
            End Try
        End Try
    End Sub
    ''' <summary>
    ''' Fills m_recSelectR when m_strWhichRead is "R", otherwise m_recSelect, from the online
    ''' database given by m_shoUseDatabase. Like ReadMain, the table is cleared before each
    ''' attempt. The last failure shows its message whatever p_shoShowError holds, and sets
    ''' p_shoCloseDateCheckID, so the check stops at its next test and no database is marked as
    ''' checked.
    ''' </summary>
    Private Sub ReadOnline()

        ' The target table is emptied first, so a read that fills nothing leaves it empty rather
        ' than holding the previous table's rows.
        Select Case UCase(m_strWhichRead)
            Case UCase("R")
                m_recSelectR.Clear()
            Case Else
                m_recSelect.Clear()
        End Select

        ' m_shoUseDatabase is resolved before OnlineSQL, which looks up p_shoUseLocalOnline by
        ' that number.
        If m_shoUseDatabase = 0 Then m_shoUseDatabase = m_shoDataBase

        OnlineSQL()

        ' Each case opens its own connection if needed and builds a new adapter on it with the
        ' rewritten SQL.
        Select Case m_shoUseDatabase
            Case 1
                If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
                m_daDataAdapterOnline = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB1)
            Case 2
                If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
                m_daDataAdapterOnline = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB2)
            Case 3
                If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
                m_daDataAdapterOnline = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB3)
            Case 4
                If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
                m_daDataAdapterOnline = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB4)
            Case 5
                If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
                m_daDataAdapterOnline = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB5)
        End Select

        Try
            Select Case UCase(m_strWhichRead)
                Case UCase("R")
                    m_daDataAdapterOnline.Fill(m_recSelectR)
                Case Else
                    m_daDataAdapterOnline.Fill(m_recSelect)
            End Select

        Catch exOne As Exception
            ' The second and third tries wait 2 × p_shoTimer milliseconds, and they reopen the
            ' chosen database's connection only if it has closed or broken.
            Thread.Sleep(p_shoTimer * 2)

            Select Case m_shoUseDatabase
                Case 1
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
                Case 2
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
                Case 3
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
                Case 4
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
                Case 5
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
            End Select

            Try
                Select Case UCase(m_strWhichRead)
                    Case UCase("R")
                        ' The target is cleared again, so rows from a partly completed fill are
                        ' not kept twice.
                        m_recSelectR.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelectR)
                    Case Else
                        m_recSelect.Clear()
                        m_daDataAdapterOnline.Fill(m_recSelect)
                End Select
            Catch exTwo As Exception

                Thread.Sleep(p_shoTimer * 2)

                Select Case m_shoUseDatabase
                    Case 1
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
                    Case 2
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
                    Case 3
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
                    Case 4
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
                    Case 5
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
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
                Catch exErrorTwo As Exception

                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine &
                           "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exErrorTwo.Message & "    " &
                           exErrorTwo.StackTrace & "    " & exErrorTwo.Source & "    " & vbNewLine &
                           "    m_strSQL = " & m_strSQL &
                           "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                    p_shoCloseDateCheckID = 1
                End Try
            End Try
        End Try

        ' Both selectors return to their defaults, so the next online call falls back to
        ' m_shoDataBase and the next read must name its target again.
        m_shoUseDatabase = 0
        m_strWhichRead = ""

    End Sub
    ''' <summary>
    ''' Follows the same flow as ReadOnline, but each branch uses the DBnH connection of the chosen
    ''' number. The row target, retries, waits, close flag and final reset all match ReadOnline.
    ''' </summary>
    Private Sub ReadOnlineH()

        Select Case UCase(m_strWhichRead)
            Case UCase("R")
                m_recSelectR.Clear()
            Case Else
                m_recSelect.Clear()
        End Select

        If m_shoUseDatabase = 0 Then m_shoUseDatabase = m_shoDataBase

        ' The rewrite rule is keyed by the same p_shoUseLocalOnline slot as for the DB
        ' connections, so a database and its H side are treated alike.
        OnlineSQL()

        Select Case m_shoUseDatabase
            Case 1
                If m_ConnectionDB1H.State = ConnectionState.Closed Or m_ConnectionDB1H.State = ConnectionState.Broken Then GetConnectionDB1H()
                m_daDataAdapterOnline = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB1H)
            Case 2
                If m_ConnectionDB2H.State = ConnectionState.Closed Or m_ConnectionDB2H.State = ConnectionState.Broken Then GetConnectionDB2H()
                m_daDataAdapterOnline = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB2H)
            Case 3
                If m_ConnectionDB3H.State = ConnectionState.Closed Or m_ConnectionDB3H.State = ConnectionState.Broken Then GetConnectionDB3H()
                m_daDataAdapterOnline = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB3H)
            Case 4
                If m_ConnectionDB4H.State = ConnectionState.Closed Or m_ConnectionDB4H.State = ConnectionState.Broken Then GetConnectionDB4H()
                m_daDataAdapterOnline = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB4H)
            Case 5
                If m_ConnectionDB5H.State = ConnectionState.Closed Or m_ConnectionDB5H.State = ConnectionState.Broken Then GetConnectionDB5H()
                m_daDataAdapterOnline = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB5H)
        End Select

        Try
            Select Case UCase(m_strWhichRead)
                Case UCase("R")
                    m_daDataAdapterOnline.Fill(m_recSelectR)
                Case Else
                    m_daDataAdapterOnline.Fill(m_recSelect)
            End Select

        Catch exOne As Exception
            ' The retry waits double the open routines' wait, as in ReadOnline.
            Thread.Sleep(p_shoTimer * 2)

            Select Case m_shoUseDatabase
                Case 1
                    If m_ConnectionDB1H.State = ConnectionState.Closed Or m_ConnectionDB1H.State = ConnectionState.Broken Then GetConnectionDB1H()
                Case 2
                    If m_ConnectionDB2H.State = ConnectionState.Closed Or m_ConnectionDB2H.State = ConnectionState.Broken Then GetConnectionDB2H()
                Case 3
                    If m_ConnectionDB3H.State = ConnectionState.Closed Or m_ConnectionDB3H.State = ConnectionState.Broken Then GetConnectionDB3H()
                Case 4
                    If m_ConnectionDB4H.State = ConnectionState.Closed Or m_ConnectionDB4H.State = ConnectionState.Broken Then GetConnectionDB4H()
                Case 5
                    If m_ConnectionDB5H.State = ConnectionState.Closed Or m_ConnectionDB5H.State = ConnectionState.Broken Then GetConnectionDB5H()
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
            Catch exTwo As Exception

                Thread.Sleep(p_shoTimer * 2)

                Select Case m_shoUseDatabase
                    Case 1
                        If m_ConnectionDB1H.State = ConnectionState.Closed Or m_ConnectionDB1H.State = ConnectionState.Broken Then GetConnectionDB1H()
                    Case 2
                        If m_ConnectionDB2H.State = ConnectionState.Closed Or m_ConnectionDB2H.State = ConnectionState.Broken Then GetConnectionDB2H()
                    Case 3
                        If m_ConnectionDB3H.State = ConnectionState.Closed Or m_ConnectionDB3H.State = ConnectionState.Broken Then GetConnectionDB3H()
                    Case 4
                        If m_ConnectionDB4H.State = ConnectionState.Closed Or m_ConnectionDB4H.State = ConnectionState.Broken Then GetConnectionDB4H()
                    Case 5
                        If m_ConnectionDB5H.State = ConnectionState.Closed Or m_ConnectionDB5H.State = ConnectionState.Broken Then GetConnectionDB5H()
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
                Catch exErrorTwo As Exception

                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine &
                           "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exErrorTwo.Message & "    " &
                           exErrorTwo.StackTrace & "    " & exErrorTwo.Source & "    " & vbNewLine &
                           "    m_strSQL = " & m_strSQL &
                           "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                    p_shoCloseDateCheckID = 1
                End Try
            End Try
        End Try

        ' Resetting here also clears a number left set by an earlier WriteOnlineH.
        m_shoUseDatabase = 0
        m_strWhichRead = ""

    End Sub
    ''' <summary>
    ''' Opens m_ConnectionDB1 from p_strOnlinePathDB1 on demand, with three attempts p_shoTimer
    ''' milliseconds apart. ReadOnline and WriteOnline call it whenever that connection is Closed or
    ''' Broken, including before each retry.
    ''' </summary>
    Private Sub GetConnectionDB1()

        If p_shoNoConnection = 1 Then Exit Sub

        If m_ConnectionDB1.State = ConnectionState.Broken Then m_ConnectionDB1.Close()

        If m_ConnectionDB1.State = ConnectionState.Closed Then

            m_ConnectionDB1.ConnectionString = p_strOnlinePathDB1

            Try
                m_ConnectionDB1.Open()

            Catch exOne As Exception
                Thread.Sleep(p_shoTimer)

                Try
                    m_ConnectionDB1.Open()

                Catch exTwo As Exception
                    Thread.Sleep(p_shoTimer)

                    Try
                        m_ConnectionDB1.Open()

                    Catch exThree As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            ' The message names the database by number. It appears only while
                            ' p_shoInternetDown was still 0, so one outage gives one message
                            ' across all the connection routines.
                            MsgBox("DranoRen - frmRecordDateCheck - Unable to connect to DB1 database!", MsgBoxStyle.Critical)
                        End If
                        ' p_shoNoConnection is global, so a failure on DB1 also stops later work
                        ' on the main connection and the other databases.
                        p_shoNoConnection = 1
                        Exit Sub
                    End Try
                End Try
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Does the same as GetConnectionDB1, for m_ConnectionDB2 and p_strOnlinePathDB2.
    ''' </summary>
    Private Sub GetConnectionDB2()

        If p_shoNoConnection = 1 Then Exit Sub

        If m_ConnectionDB2.State = ConnectionState.Broken Then m_ConnectionDB2.Close()

        If m_ConnectionDB2.State = ConnectionState.Closed Then

            ' The string is assigned only from Closed, after a Broken connection has been closed
            ' above.
            m_ConnectionDB2.ConnectionString = p_strOnlinePathDB2

            Try
                m_ConnectionDB2.Open()

            Catch exOne As Exception
                Thread.Sleep(p_shoTimer)

                Try
                    m_ConnectionDB2.Open()

                Catch exTwo As Exception
                    Thread.Sleep(p_shoTimer)

                    Try
                        m_ConnectionDB2.Open()

                    Catch exThree As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmRecordDateCheck - Unable to connect to DB2 database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                        Exit Sub
                    End Try
                End Try
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Does the same three-attempt open for database 3. Its wait of p_shoTimer milliseconds is half
    ''' the 2 × p_shoTimer wait that the read and write retries use.
    ''' </summary>
    Private Sub GetConnectionDB3()

        If p_shoNoConnection = 1 Then Exit Sub

        If m_ConnectionDB3.State = ConnectionState.Broken Then m_ConnectionDB3.Close()

        If m_ConnectionDB3.State = ConnectionState.Closed Then

            m_ConnectionDB3.ConnectionString = p_strOnlinePathDB3

            Try
                m_ConnectionDB3.Open()

            Catch exOne As Exception
                Thread.Sleep(p_shoTimer)

                Try
                    m_ConnectionDB3.Open()

                Catch exTwo As Exception
                    Thread.Sleep(p_shoTimer)

                    Try
                        m_ConnectionDB3.Open()

                    Catch exThree As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmRecordDateCheck - Unable to connect to DB3 database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                        Exit Sub
                    End Try
                End Try
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Does the same open for database 4. Example: if p_shoTimer were 500, a connection that never
    ''' opens would cost about one second of waiting here before the failure is reported.
    ''' </summary>
    Private Sub GetConnectionDB4()

        If p_shoNoConnection = 1 Then Exit Sub

        If m_ConnectionDB4.State = ConnectionState.Broken Then m_ConnectionDB4.Close()

        If m_ConnectionDB4.State = ConnectionState.Closed Then

            m_ConnectionDB4.ConnectionString = p_strOnlinePathDB4

            Try
                m_ConnectionDB4.Open()

            Catch exOne As Exception
                Thread.Sleep(p_shoTimer)

                Try
                    m_ConnectionDB4.Open()

                Catch exTwo As Exception
                    Thread.Sleep(p_shoTimer)

                    Try
                        m_ConnectionDB4.Open()

                    Catch exThree As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmRecordDateCheck - Unable to connect to DB4 database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                        Exit Sub
                    End Try
                End Try
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Does the same open for database 5. Once any connection has failed, the early return below
    ''' means this routine does nothing and the caller goes on with whatever state m_ConnectionDB5
    ''' is in.
    ''' </summary>
    Private Sub GetConnectionDB5()

        If p_shoNoConnection = 1 Then Exit Sub

        If m_ConnectionDB5.State = ConnectionState.Broken Then m_ConnectionDB5.Close()

        If m_ConnectionDB5.State = ConnectionState.Closed Then

            m_ConnectionDB5.ConnectionString = p_strOnlinePathDB5

            Try
                m_ConnectionDB5.Open()

            Catch exOne As Exception
                Thread.Sleep(p_shoTimer)

                Try
                    m_ConnectionDB5.Open()

                Catch exTwo As Exception
                    Thread.Sleep(p_shoTimer)

                    Try
                        m_ConnectionDB5.Open()

                    Catch exThree As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmRecordDateCheck - Unable to connect to DB5 database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                        Exit Sub
                    End Try
                End Try
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Opens m_ConnectionDB1H from p_strOnlinePathDB1H with the same three attempts. In this form
    ''' it is reached only for ReviewsRemarks, through ReadOnlineH and WriteOnlineH.
    ''' </summary>
    Private Sub GetConnectionDB1H()

        If p_shoNoConnection = 1 Then Exit Sub

        If m_ConnectionDB1H.State = ConnectionState.Broken Then m_ConnectionDB1H.Close()

        If m_ConnectionDB1H.State = ConnectionState.Closed Then

            m_ConnectionDB1H.ConnectionString = p_strOnlinePathDB1H

            Try
                m_ConnectionDB1H.Open()

            Catch exOne As Exception
                Thread.Sleep(p_shoTimer)

                Try
                    m_ConnectionDB1H.Open()

                Catch exTwo As Exception
                    Thread.Sleep(p_shoTimer)

                    Try
                        m_ConnectionDB1H.Open()

                    Catch exThree As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmRecordDateCheck - Unable to connect to DB1H database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                        Exit Sub
                    End Try
                End Try
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Does the same as GetConnectionDB1H, for the H side of database 2.
    ''' </summary>
    Private Sub GetConnectionDB2H()

        If p_shoNoConnection = 1 Then Exit Sub

        If m_ConnectionDB2H.State = ConnectionState.Broken Then m_ConnectionDB2H.Close()

        If m_ConnectionDB2H.State = ConnectionState.Closed Then

            m_ConnectionDB2H.ConnectionString = p_strOnlinePathDB2H

            Try
                m_ConnectionDB2H.Open()

            Catch exOne As Exception
                Thread.Sleep(p_shoTimer)

                Try
                    m_ConnectionDB2H.Open()

                Catch exTwo As Exception
                    Thread.Sleep(p_shoTimer)

                    Try
                        m_ConnectionDB2H.Open()

                    Catch exThree As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmRecordDateCheck - Unable to connect to DB2H database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                        Exit Sub
                    End Try
                End Try
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Does the same as GetConnectionDB1H, for the H side of database 3.
    ''' </summary>
    Private Sub GetConnectionDB3H()

        If p_shoNoConnection = 1 Then Exit Sub

        If m_ConnectionDB3H.State = ConnectionState.Broken Then m_ConnectionDB3H.Close()

        If m_ConnectionDB3H.State = ConnectionState.Closed Then

            m_ConnectionDB3H.ConnectionString = p_strOnlinePathDB3H

            Try
                m_ConnectionDB3H.Open()

            Catch exOne As Exception
                Thread.Sleep(p_shoTimer)

                Try
                    m_ConnectionDB3H.Open()

                Catch exTwo As Exception
                    Thread.Sleep(p_shoTimer)

                    Try
                        m_ConnectionDB3H.Open()

                    Catch exThree As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmRecordDateCheck - Unable to connect to DB3H database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                        Exit Sub
                    End Try
                End Try
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Does the same as GetConnectionDB1H, for the H side of database 4.
    ''' </summary>
    Private Sub GetConnectionDB4H()

        If p_shoNoConnection = 1 Then Exit Sub

        If m_ConnectionDB4H.State = ConnectionState.Broken Then m_ConnectionDB4H.Close()

        If m_ConnectionDB4H.State = ConnectionState.Closed Then

            m_ConnectionDB4H.ConnectionString = p_strOnlinePathDB4H

            Try
                m_ConnectionDB4H.Open()

            Catch exOne As Exception
                Thread.Sleep(p_shoTimer)

                Try
                    m_ConnectionDB4H.Open()

                Catch exTwo As Exception
                    Thread.Sleep(p_shoTimer)

                    Try
                        m_ConnectionDB4H.Open()

                    Catch exThree As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmRecordDateCheck - Unable to connect to DB4H database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                        Exit Sub
                    End Try
                End Try
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Does the same as GetConnectionDB1H, for the H side of database 5. Its failure message, like
    ''' all the others, is shown at most once per outage.
    ''' </summary>
    Private Sub GetConnectionDB5H()

        If p_shoNoConnection = 1 Then Exit Sub

        If m_ConnectionDB5H.State = ConnectionState.Broken Then m_ConnectionDB5H.Close()

        If m_ConnectionDB5H.State = ConnectionState.Closed Then

            m_ConnectionDB5H.ConnectionString = p_strOnlinePathDB5H

            Try
                m_ConnectionDB5H.Open()

            Catch exOne As Exception
                Thread.Sleep(p_shoTimer)

                Try
                    m_ConnectionDB5H.Open()

                Catch exTwo As Exception
                    Thread.Sleep(p_shoTimer)

                    Try
                        m_ConnectionDB5H.Open()

                    Catch exThree As Exception
                        If p_shoInternetDown = 0 Then
                            p_shoInternetDown = 1
                            MsgBox("DranoRen - frmRecordDateCheck - Unable to connect to DB5H database!", MsgBoxStyle.Critical)
                        End If
                        p_shoNoConnection = 1
                        Exit Sub
                    End Try
                End Try
            End Try
        End If
    End Sub
    ''' <summary>
    ''' Changes m_strSQL in place for the database in m_shoUseDatabase. It relies on that number
    ''' already being 1 to 5, which the ReadOnline and WriteOnline routines ensure before calling
    ''' it.
    ''' </summary>
    Private Sub OnlineSQL()

        ' This is for use when we bring an entire SQL table or database to the local computer.
        ' Normally it will bring up an error.  To correct this we need to change the sql string so it can be read locally.
        ' Change TRUE to 'TRUE'  when " to " TRUE" or "= TRUE  Change FALSE to 'FALSE' when " to " FALSE" or "= FALSE

        If p_shoUseLocalOnline(m_shoUseDatabase) = 1 Then Exit Sub

        ' Matching skips quoted values, so the same patterns inside them stay as they are.
        Dim lngReturn As Long

        ' Each pass replaces one match, and the loop stops when FindOutsideQuotes gives 0. The
        ' replacement puts a quote right after the space, so the same spot no longer matches.
        Do
            ' The pattern also matches the tail of >= TRUE or <= TRUE, since only the = and what
            ' follows are compared.
            lngReturn = FindOutsideQuotes(m_strSQL, "= TRUE")
            ' Worked example: m_strSQL = "X = TRUE;" has length 9 and the match is at 3. Left
            ' keeps "X ", Right keeps 9 − 3 − 5 = 1 character (";"), and the result is "X =
            ' 'TRUE';". The 5 is the six-character pattern length less one.
            If lngReturn > 0 Then m_strSQL = Strings.Left(m_strSQL, lngReturn - 1) & "= 'TRUE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngReturn - 5)
        Loop Until lngReturn = 0

        Do
            lngReturn = FindOutsideQuotes(m_strSQL, ", TRUE")
            ' ", TRUE" is also six characters, so the same 5 applies. Example: "A, TRUE)" becomes
            ' "A, 'TRUE')".
            If lngReturn > 0 Then m_strSQL = Strings.Left(m_strSQL, lngReturn - 1) & ", 'TRUE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngReturn - 5)
        Loop Until lngReturn = 0

        Do
            lngReturn = FindOutsideQuotes(m_strSQL, "= FALSE")
            ' "= FALSE" is seven characters, hence 6 here instead of 5.
            If lngReturn > 0 Then m_strSQL = Strings.Left(m_strSQL, lngReturn - 1) & "= 'FALSE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngReturn - 6)
        Loop Until lngReturn = 0

        Do
            lngReturn = FindOutsideQuotes(m_strSQL, ", FALSE")
            If lngReturn > 0 Then m_strSQL = Strings.Left(m_strSQL, lngReturn - 1) & ", 'FALSE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngReturn - 6)
        Loop Until lngReturn = 0

        Do
            lngReturn = FindOutsideQuotes(m_strSQL, "<> FALSE")
            ' "<> FALSE" is eight characters, hence 7. It becomes "<> 'FALSE'".
            If lngReturn > 0 Then m_strSQL = Strings.Left(m_strSQL, lngReturn - 1) & "<> 'FALSE'" & Strings.Right(m_strSQL, Len(m_strSQL) - lngReturn - 7)
        Loop Until lngReturn = 0

        Exit Sub

    End Sub
    ''' <summary>
    ''' Runs m_strSQL on the main connection with up to three attempts, 2 × p_shoTimer milliseconds
    ''' apart, reconnecting before each retry if the connection has closed or broken. After the
    ''' third failure it raises p_shoCloseDateCheckID. The message depends on p_shoShowError and on
    ''' the error text.
    ''' </summary>
    Private Sub WriteMain()

        If p_shoNoConnection = 1 Then Exit Sub

        If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()

        ' The command object is reused and only its text changes, so m_strSQL must be set before
        ' the call.
        m_command.CommandText = m_strSQL

        Try
            ' The guard matters right after GetConnection has failed: the statement is then
            ' skipped without an error, so neither a retry nor the close flag follows.
            If p_shoNoConnection = 0 Then m_lngReturn = m_command.ExecuteNonQuery()
        Catch exOne As Exception

            Thread.Sleep(p_shoTimer * 2)
            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()

            Try
                If p_shoNoConnection = 0 Then m_lngReturn = m_command.ExecuteNonQuery()
            Catch exTwo As Exception

                Thread.Sleep(p_shoTimer * 2)
                If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()

                Try
                    If p_shoNoConnection = 0 Then m_lngReturn = m_command.ExecuteNonQuery()
                Catch exErrorTwo As Exception

                    If p_shoShowError = 1 Then
                        ' Lock and concurrent-edit errors only skip the message; the check is still
                        ' stopped below.
                        If InStr(UCase(exErrorTwo.Message), UCase("could not update; currently locked"), CompareMethod.Binary) = 0 And InStr(UCase(exErrorTwo.Message), UCase("same data at the same time"), CompareMethod.Binary) = 0 Then
                            MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine &
                           "    WriteMain sub     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exErrorTwo.Message & "    " &
                           exErrorTwo.StackTrace & "    " & exErrorTwo.Source & "    " & vbNewLine &
                           "    m_strSQL = " & m_strSQL &
                           "       Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                        End If
                    End If
                    p_shoCloseDateCheckID = 1

                End Try
            End Try
        End Try
    End Sub
    ''' <summary>
    ''' Runs m_strSQL on the DB connection chosen by m_shoUseDatabase, with the same three attempts,
    ''' waits and reconnects as WriteMain. The five Case branches differ only in the connection and
    ''' command they use.
    ''' </summary>
    Private Sub WriteOnline()

        If p_shoNoConnection = 1 Then Exit Sub

        ' The writes leave m_shoUseDatabase set after they run. It goes back to 0 when ReadOnline
        ' or ReadOnlineH next finishes, or when the check moves on to the next database, and until
        ' then every read and write keeps using this database number.
        If m_shoUseDatabase = 0 Then m_shoUseDatabase = m_shoDataBase

        ' OnlineSQL runs once, before the Case, so all three attempts send the same rewritten
        ' text.
        OnlineSQL()

        Select Case m_shoUseDatabase
            Case 1
                If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()

                ' m_commandDB1 is already bound to m_ConnectionDB1, so only its text needs
                ' setting.
                m_commandDB1.CommandText = m_strSQL

                Try
                    If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB1.ExecuteNonQuery()
                Catch exOne As Exception

                    Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()

                    Try
                        If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB1.ExecuteNonQuery()
                    Catch exTwo As Exception

                        Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()

                        Try
                            If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB1.ExecuteNonQuery()
                        Catch exErrorTwo As Exception

                            ' Unlike WriteMain, no error text is filtered out of this message;
                            ' only p_shoShowError decides whether it appears.
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine &
                                "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exErrorTwo.Message & "    " &
                                exErrorTwo.StackTrace & "    " & exErrorTwo.Source & "    " & vbNewLine &
                                "       m_strSQL = " & m_strSQL &
                                "     Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                            End If
                            p_shoCloseDateCheckID = 1
                        End Try
                    End Try
                End Try

            ' Repeats case 1 for m_ConnectionDB2 and m_commandDB2.
            Case 2
                If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()

                m_commandDB2.CommandText = m_strSQL

                Try
                    If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB2.ExecuteNonQuery()
                Catch exOne As Exception

                    Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()

                    Try
                        If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB2.ExecuteNonQuery()
                    Catch exTwo As Exception

                        Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()

                        Try
                            If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB2.ExecuteNonQuery()
                        Catch exErrorTwo As Exception

                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine &
                                "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exErrorTwo.Message & "    " &
                                exErrorTwo.StackTrace & "    " & exErrorTwo.Source & "    " & vbNewLine &
                                "       m_strSQL = " & m_strSQL &
                                "     Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                            End If
                            p_shoCloseDateCheckID = 1
                        End Try
                    End Try
                End Try


            ' Repeats case 1 for database 3.
            Case 3
                If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()

                m_commandDB3.CommandText = m_strSQL

                Try
                    If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB3.ExecuteNonQuery()
                Catch exOne As Exception

                    Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()

                    Try
                        If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB3.ExecuteNonQuery()
                    Catch exTwo As Exception

                        Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()

                        Try
                            If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB3.ExecuteNonQuery()
                        Catch exErrorTwo As Exception

                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine &
                                "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exErrorTwo.Message & "    " &
                                exErrorTwo.StackTrace & "    " & exErrorTwo.Source & "    " & vbNewLine &
                                "       m_strSQL = " & m_strSQL &
                                "     Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                            End If
                            p_shoCloseDateCheckID = 1
                        End Try
                    End Try
                End Try

            ' Repeats case 1 for database 4.
            Case 4
                If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()

                m_commandDB4.CommandText = m_strSQL

                Try
                    If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB4.ExecuteNonQuery()
                Catch exOne As Exception

                    Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()

                    Try
                        If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB4.ExecuteNonQuery()
                    Catch exTwo As Exception

                        Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()

                        Try
                            If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB4.ExecuteNonQuery()
                        Catch exErrorTwo As Exception

                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine &
                                "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exErrorTwo.Message & "    " &
                                exErrorTwo.StackTrace & "    " & exErrorTwo.Source & "    " & vbNewLine &
                                "       m_strSQL = " & m_strSQL &
                                "     Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                            End If
                            p_shoCloseDateCheckID = 1
                        End Try
                    End Try
                End Try


            ' Repeats case 1 for database 5. A number outside 1 to 5 matches no Case, so nothing
            ' runs and no flag is raised.
            Case 5
                If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()

                m_commandDB5.CommandText = m_strSQL

                Try
                    If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB5.ExecuteNonQuery()
                Catch exOne As Exception

                    Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()

                    Try
                        If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB5.ExecuteNonQuery()
                    Catch exTwo As Exception

                        Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()

                        Try
                            If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB5.ExecuteNonQuery()
                        Catch exErrorTwo As Exception

                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine &
                                "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exErrorTwo.Message & "    " &
                                exErrorTwo.StackTrace & "    " & exErrorTwo.Source & "    " & vbNewLine &
                                "       m_strSQL = " & m_strSQL &
                                "     Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                            End If
                            p_shoCloseDateCheckID = 1
                        End Try
                    End Try
                End Try
        End Select

    End Sub
    ''' <summary>
    ''' Does the same as WriteOnline for the DBnH connections. In this form it carries the
    ''' ReviewsRemarks stamp writes and the DranoRenRI inserts for that table.
    ''' </summary>
    Private Sub WriteOnlineH()

        If p_shoNoConnection = 1 Then Exit Sub

        ' As in WriteOnline, the resolved number stays set after the call.
        If m_shoUseDatabase = 0 Then m_shoUseDatabase = m_shoDataBase

        OnlineSQL()

        Select Case m_shoUseDatabase
            Case 1
                If m_ConnectionDB1H.State = ConnectionState.Closed Or m_ConnectionDB1H.State = ConnectionState.Broken Then GetConnectionDB1H()

                m_commandDB1H.CommandText = m_strSQL

                Try
                    ' Each branch guards its ExecuteNonQuery with p_shoNoConnection, so a failed
                    ' open skips the statement silently.
                    If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB1H.ExecuteNonQuery()
                Catch exOne As Exception

                    Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB1H.State = ConnectionState.Closed Or m_ConnectionDB1H.State = ConnectionState.Broken Then GetConnectionDB1H()

                    Try
                        If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB1H.ExecuteNonQuery()
                    Catch exTwo As Exception

                        Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB1H.State = ConnectionState.Closed Or m_ConnectionDB1H.State = ConnectionState.Broken Then GetConnectionDB1H()

                        Try
                            If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB1H.ExecuteNonQuery()
                        Catch exErrorTwo As Exception

                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine &
                                "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exErrorTwo.Message & "    " &
                                exErrorTwo.StackTrace & "    " & exErrorTwo.Source & "    " & vbNewLine &
                                "       m_strSQL = " & m_strSQL &
                                "     Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                            End If
                            p_shoCloseDateCheckID = 1
                        End Try
                    End Try
                End Try

            ' Repeats case 1 for the H side of database 2.
            Case 2
                If m_ConnectionDB2H.State = ConnectionState.Closed Or m_ConnectionDB2H.State = ConnectionState.Broken Then GetConnectionDB2H()

                m_commandDB2H.CommandText = m_strSQL

                Try
                    If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB2H.ExecuteNonQuery()
                Catch exOne As Exception

                    Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB2H.State = ConnectionState.Closed Or m_ConnectionDB2H.State = ConnectionState.Broken Then GetConnectionDB2H()

                    Try
                        If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB2H.ExecuteNonQuery()
                    Catch exTwo As Exception

                        Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB2H.State = ConnectionState.Closed Or m_ConnectionDB2H.State = ConnectionState.Broken Then GetConnectionDB2H()

                        Try
                            If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB2H.ExecuteNonQuery()
                        Catch exErrorTwo As Exception

                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine &
                                "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exErrorTwo.Message & "    " &
                                exErrorTwo.StackTrace & "    " & exErrorTwo.Source & "    " & vbNewLine &
                                "       m_strSQL = " & m_strSQL &
                                "     Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                            End If
                            p_shoCloseDateCheckID = 1
                        End Try
                    End Try
                End Try


            ' Repeats case 1 for the H side of database 3.
            Case 3
                If m_ConnectionDB3H.State = ConnectionState.Closed Or m_ConnectionDB3H.State = ConnectionState.Broken Then GetConnectionDB3H()

                m_commandDB3H.CommandText = m_strSQL

                Try
                    If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB3H.ExecuteNonQuery()
                Catch exOne As Exception

                    Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB3H.State = ConnectionState.Closed Or m_ConnectionDB3H.State = ConnectionState.Broken Then GetConnectionDB3H()

                    Try
                        If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB3H.ExecuteNonQuery()
                    Catch exTwo As Exception

                        Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB3H.State = ConnectionState.Closed Or m_ConnectionDB3H.State = ConnectionState.Broken Then GetConnectionDB3H()

                        Try
                            If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB3H.ExecuteNonQuery()
                        Catch exErrorTwo As Exception

                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine &
                                "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exErrorTwo.Message & "    " &
                                exErrorTwo.StackTrace & "    " & exErrorTwo.Source & "    " & vbNewLine &
                                "       m_strSQL = " & m_strSQL &
                                "     Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                            End If
                            p_shoCloseDateCheckID = 1
                        End Try
                    End Try
                End Try

            ' Repeats case 1 for the H side of database 4.
            Case 4
                If m_ConnectionDB4H.State = ConnectionState.Closed Or m_ConnectionDB4H.State = ConnectionState.Broken Then GetConnectionDB4H()

                m_commandDB4H.CommandText = m_strSQL

                Try
                    If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB4H.ExecuteNonQuery()
                Catch exOne As Exception

                    Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB4H.State = ConnectionState.Closed Or m_ConnectionDB4H.State = ConnectionState.Broken Then GetConnectionDB4H()

                    Try
                        If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB4H.ExecuteNonQuery()
                    Catch exTwo As Exception

                        Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB4H.State = ConnectionState.Closed Or m_ConnectionDB4H.State = ConnectionState.Broken Then GetConnectionDB4H()

                        Try
                            If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB4H.ExecuteNonQuery()
                        Catch exErrorTwo As Exception

                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine &
                                "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exErrorTwo.Message & "    " &
                                exErrorTwo.StackTrace & "    " & exErrorTwo.Source & "    " & vbNewLine &
                                "       m_strSQL = " & m_strSQL &
                                "     Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                            End If
                            p_shoCloseDateCheckID = 1
                        End Try
                    End Try
                End Try


            ' Repeats case 1 for the H side of database 5.
            Case 5
                If m_ConnectionDB5H.State = ConnectionState.Closed Or m_ConnectionDB5H.State = ConnectionState.Broken Then GetConnectionDB5H()

                m_commandDB5H.CommandText = m_strSQL

                Try
                    If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB5H.ExecuteNonQuery()
                Catch exOne As Exception

                    Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB5H.State = ConnectionState.Closed Or m_ConnectionDB5H.State = ConnectionState.Broken Then GetConnectionDB5H()

                    Try
                        If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB5H.ExecuteNonQuery()
                    Catch exTwo As Exception

                        Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB5H.State = ConnectionState.Closed Or m_ConnectionDB5H.State = ConnectionState.Broken Then GetConnectionDB5H()

                        Try
                            If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB5H.ExecuteNonQuery()
                        Catch exErrorTwo As Exception

                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine &
                                "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exErrorTwo.Message & "    " &
                                exErrorTwo.StackTrace & "    " & exErrorTwo.Source & "    " & vbNewLine &
                                "       m_strSQL = " & m_strSQL &
                                "     Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                            End If
                            p_shoCloseDateCheckID = 1
                        End Try
                    End Try
                End Try
        End Select

    End Sub


    ''' <summary>
    ''' Closes each connection the form holds that is Open or Broken: the main connection, the H
    ''' connection, the ten DB connections and W. A connection that was never opened stays Closed
    ''' and is skipped. Only the shutdown timer calls this, after the worker has finished.
    ''' </summary>
    Private Sub CloseConnections()

        If m_Connection.State = ConnectionState.Open Or m_Connection.State = ConnectionState.Broken Then m_Connection.Close()

        If m_ConnectionH.State = ConnectionState.Open Or m_ConnectionH.State = ConnectionState.Broken Then m_ConnectionH.Close()

        If m_ConnectionDB1.State = ConnectionState.Open Or m_ConnectionDB1.State = ConnectionState.Broken Then m_ConnectionDB1.Close()
        If m_ConnectionDB2.State = ConnectionState.Open Or m_ConnectionDB2.State = ConnectionState.Broken Then m_ConnectionDB2.Close()
        If m_ConnectionDB3.State = ConnectionState.Open Or m_ConnectionDB3.State = ConnectionState.Broken Then m_ConnectionDB3.Close()
        If m_ConnectionDB4.State = ConnectionState.Open Or m_ConnectionDB4.State = ConnectionState.Broken Then m_ConnectionDB4.Close()
        If m_ConnectionDB5.State = ConnectionState.Open Or m_ConnectionDB5.State = ConnectionState.Broken Then m_ConnectionDB5.Close()

        If m_ConnectionDB1H.State = ConnectionState.Open Or m_ConnectionDB1H.State = ConnectionState.Broken Then m_ConnectionDB1H.Close()
        If m_ConnectionDB2H.State = ConnectionState.Open Or m_ConnectionDB2H.State = ConnectionState.Broken Then m_ConnectionDB2H.Close()
        If m_ConnectionDB3H.State = ConnectionState.Open Or m_ConnectionDB3H.State = ConnectionState.Broken Then m_ConnectionDB3H.Close()
        If m_ConnectionDB4H.State = ConnectionState.Open Or m_ConnectionDB4H.State = ConnectionState.Broken Then m_ConnectionDB4H.Close()
        If m_ConnectionDB5H.State = ConnectionState.Open Or m_ConnectionDB5H.State = ConnectionState.Broken Then m_ConnectionDB5H.Close()

        ' W is closed here too, even though it is opened by its own routine.
        If m_ConnectionW.State = ConnectionState.Open Or m_ConnectionW.State = ConnectionState.Broken Then m_ConnectionW.Close()

    End Sub
    ''' <summary>
    ''' Runs on the UI thread and polls until the worker raises m_shoStartTimer. The form is closed
    ''' only then, so the connections are not closed under a running check.
    ''' </summary>
    Private Sub TimerCheck4ShutDown_Tick(sender As Object, e As EventArgs) Handles TimerCheck4ShutDown.Tick
        If m_shoStartTimer = 1 Then
            ' The running flag is lowered once more here, matching what the worker already did on
            ' its way out.
            p_shoRecordCheckRunningID = 0
            CloseConnections()
            Me.Close()
        End If
    End Sub
End Class
