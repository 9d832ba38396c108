' Brings the main and history databases up to the current layout each time it runs. It probes for
' a column or table with a SELECT and, when that read throws, issues the ALTER or CREATE that
' supplies it; obsolete columns and tables are dropped the other way round, only when the probe
' succeeds. A loop counter picks the target: odd values send SQL through the main-database helpers
' and even values through the history helpers, and strTableNames adds an H suffix on the third and
' fourth passes. One-time data moves are guarded by marker columns in DBChanges1 that are added
' only after the move, so later runs skip them. The company IDs read first from RPSUsers decide
' which DranoRenRI sync rows are queued for new Name4Court and NonScheduledLetters records, while
' all SQL travels through the shared m_strSQL field.
Imports System.Data.Odbc
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Imports System.Data.OleDb

Partial Public Class FrmLogin
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs every schema step in a fixed sequence and returns nothing; its effects are the SQL sent
    ''' through WriteMain, WriteHistory and WriteDataW and the rows it inserts. Most steps sit in
    ''' their own Try, so a failing probe-and-change block doesn't stop the next one. Code outside
    ''' those Try blocks, such as the RPSUsers reads at the start, the court address updates, or
    ''' statements inside a Catch, ends the method by exception when it fails, and the later steps
    ''' then wait for the next run.
    ''' </summary>
    Private Sub UpdateMainData11()
        Dim myString As String = ""
        Dim strSQL As String
        Dim intX As Long
        Dim intY As Long
        Dim intZ As Long
        Dim strRecordID As String
        '
        Dim strFieldNames(125) As String
        Dim intFields As Short = 0

        ' Suffixes appended to base table names, indexed by the loop counter intFields: entries 1
        ' and 2 are empty and entries 3 and 4 are H. For example, with intFields = 3 the probe
        ' becomes SELECT ... FROM JudgmentH and goes to the main database, while intFields = 2
        ' targets plain Judgment in the history database. Only indexes 1 to 4 are set; the rest
        ' stay Nothing, which concatenates as empty text.
        Dim strTableNames(20) As String
        Dim strChar1 As String
        Dim intZ1 As Short
        '
        Dim strCoIDs(100) As String
        ' Number of rows gathered from the five RPSUsers queries below. The sync-queue loops run
        ' intZ1 from 1 to this count and read strCoIDs at those indexes, so the count and the
        ' array filling must stay in step.
        Dim intCoIDCnt As Short
        '
        Dim strFrom As String
        Dim strTo As String
        Dim strWhoFor As String
        Dim strWhichTable As String
        Dim strAccountNumber As String
        Dim strChar As String
        Dim strNewString As String
        Dim strAutoNumber As String
        Dim intAddOne As Short
        Dim blnGarnishees As Boolean
        Dim blnNone As Boolean
        Dim blnAccount As Boolean
        Dim blnOtherAddress As Boolean
        Dim blnCourtSheriff As Boolean
        Dim strLetterPath As String
        Dim strLetterName As String
        Dim strRecordStamp As String
        Dim strSSN As String
        Dim strOnlineID As String
        Dim strLast4SSN As String
        Dim strCoID1 As String
        Dim strCoID2 As String
        Dim strCoID3 As String
        Dim strCoID4 As String
        Dim strCoID5 As String
        Dim strCoID6 As String
        '
        strTableNames(1) = ""
        strTableNames(2) = ""
        strTableNames(3) = "H"
        strTableNames(4) = "H"
        '
        'Read the company IDs that are allowed to see this company's data.
        strSQL = "SELECT CompanyID FROM RPSUsers"
        ' The ? is a positional OleDb placeholder, so the name passed to AddWithValue is only a
        ' label and the value is matched by position. If(p_strCompanyID, "") substitutes empty
        ' text when the ID is Nothing, so the parameter always carries a string value.
        strSQL = strSQL & " WHERE OnlineID = ?;"
        ' Records this line's number in the shared m_strErrorLine before a database call; the same
        ' statement precedes most SQL steps below, so the field holds the location of the latest
        ' step. GetFileLineNumber gives 0 when the assembly has no debug symbols.
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        ' Reopens m_Connection4 through GetConnection4 when it is Closed or Broken, so the adapter
        ' below is handed a usable connection; any other state, such as Open, leaves it as it is.
        If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then GetConnection4()
        m_daDataAdapter = New OleDb.OleDbDataAdapter(strSQL, m_Connection4)
        m_daDataAdapter.SelectCommand.Parameters.AddWithValue("@OnlineID", If(p_strCompanyID, ""))
        ' The table is cleared only before this first query. The four Fill calls that follow add
        ' their rows to the same m_recSelect1, so the later count covers IDs matched through
        ' OnlineID to OnlineID5; an RPSUsers row that matches in two of those columns contributes
        ' two entries.
        m_recSelect1.Clear()
        m_daDataAdapter.Fill(m_recSelect1)
        ' When p_shoBrisanixSeeLine is 1, the label also shows the source line number, so a slow or
        ' stuck step can be located.
        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "This can take a while. Please be patient ... " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            Application.DoEvents()
        End If
        '
        strSQL = "SELECT CompanyID FROM RPSUsers"
        ' Same query against OnlineID2. Each of these blocks builds a new adapter over
        ' m_Connection4 and fills the shared m_recSelect1 again without clearing it, and the label
        ' update after it only runs when p_shoBrisanixSeeLine is 1.
        strSQL = strSQL & " WHERE OnlineID2 = ?;"
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then GetConnection4()
        m_daDataAdapter = New OleDb.OleDbDataAdapter(strSQL, m_Connection4)
        m_daDataAdapter.SelectCommand.Parameters.AddWithValue("@OnlineID2", If(p_strCompanyID, ""))
        m_daDataAdapter.Fill(m_recSelect1)
        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "This can take a while. Please be patient ... " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            Application.DoEvents()
        End If
        '
        strSQL = "SELECT CompanyID FROM RPSUsers"
        strSQL = strSQL & " WHERE OnlineID3 = ?;"
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then GetConnection4()
        m_daDataAdapter = New OleDb.OleDbDataAdapter(strSQL, m_Connection4)
        m_daDataAdapter.SelectCommand.Parameters.AddWithValue("@OnlineID3", If(p_strCompanyID, ""))
        m_daDataAdapter.Fill(m_recSelect1)
        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "This can take a while. Please be patient ... " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            Application.DoEvents()
        End If
        '
        strSQL = "SELECT CompanyID FROM RPSUsers"
        strSQL = strSQL & " WHERE OnlineID4 = ?;"
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then GetConnection4()
        m_daDataAdapter = New OleDb.OleDbDataAdapter(strSQL, m_Connection4)
        m_daDataAdapter.SelectCommand.Parameters.AddWithValue("@OnlineID4", If(p_strCompanyID, ""))
        m_daDataAdapter.Fill(m_recSelect1)
        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "This can take a while. Please be patient ... " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            Application.DoEvents()
        End If
        '
        strSQL = "SELECT CompanyID FROM RPSUsers"
        strSQL = strSQL & " WHERE OnlineID5 = ?;"
        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
        If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then GetConnection4()
        m_daDataAdapter = New OleDb.OleDbDataAdapter(strSQL, m_Connection4)
        m_daDataAdapter.SelectCommand.Parameters.AddWithValue("@OnlineID5", If(p_strCompanyID, ""))
        m_daDataAdapter.Fill(m_recSelect1)
        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "This can take a while. Please be patient ... " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            Application.DoEvents()
        End If
        '
        intCoIDCnt = m_recSelect1.Rows.Count
        '
        If m_recSelect1.Rows.Count > 0 Then
            ' Copies each CompanyID into strCoIDs one place up, so row 0 lands in strCoIDs(1).
            ' With 3 rows, strCoIDs(1) to strCoIDs(3) are filled and intCoIDCnt is 3, which is
            ' exactly the range the later For intZ1 = 1 To intCoIDCnt loops read. With no rows
            ' nothing is copied and those loops write nothing.
            For intZ = 0 To m_recSelect1.Rows.Count - 1
                strFrom = m_recSelect1.Rows(intZ)("CompanyID").ToString
                strCoIDs(intZ + 1) = strFrom
            Next
        End If
        '
        intFields = 1
        ' Every probe loop follows this shape: the SELECT names the column or table, and if the
        ' read throws, the Catch issues the statement that creates it, so running the method again
        ' on an upgraded database costs only the reads. This loop runs intFields 1 and 2: 1 goes
        ' through ReadMain8 and WriteMain, 2 through ReadHistory8 and WriteHistory, applying the
        ' same change to both databases. The tests for 3 and 4 matter only in loops that run to 4.
        Do Until intFields > 2
            'Load all of the Judgments from the Main Section.
            Try
                m_strSQL = "SELECT AwardDateDate FROM Judgment;"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then ReadMain8()
                If intFields = 2 Or intFields = 4 Then ReadHistory8()
            Catch ex As Exception
                ' Reached when the probe read fails, which this code takes to mean the column is
                ' missing. The datetime column has to be created before the UPDATE below can fill
                ' it.
                m_strSQL = "ALTER TABLE Judgment ADD COLUMN AwardDateDate datetime;"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then WriteMain()
                If intFields = 2 Or intFields = 4 Then WriteHistory()
                '
                m_strSQL = "UPDATE Judgment SET AwardDateDate = AwardDate;"
                ' Copies each row's AwardDate into the new column. It runs only in the pass that
                ' created the column, so on later starts values written since then are not
                ' overwritten.
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then WriteMain()
                If intFields = 2 Or intFields = 4 Then WriteHistory()
            End Try
            '
            m_shoStatusBar = m_shoStatusBar + 1
            ' Advances the shared progress count and wraps it to 0 once it passes m_shoBarMax, so
            ' the bar cycles instead of being given a value beyond that limit. For example, with
            ' m_shoBarMax at 100 and the count at 100, the next step makes it 101 and it resets to
            ' 0. The same block follows most steps below.
            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            ' Shows the wait cursor and lets the message loop run, so the form repaints and the
            ' label and bar changes become visible during the long sequence instead of freezing
            ' until the method ends.
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
            '
            intFields = intFields + 1
        Loop
        intFields = 1
        Do Until intFields > 2
            Try
                ' Adds JDName as char(50) to Motions in each database when the probe fails; no
                ' rows are filled here, so existing motions get no JDName value from this step.
                m_strSQL = "SELECT JDName FROM Motions;"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then ReadMain8()
                If intFields = 2 Or intFields = 4 Then ReadHistory8()
            Catch ex As Exception
                m_strSQL = "ALTER TABLE Motions ADD COLUMN JDName char(50);"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then WriteMain()
                If intFields = 2 Or intFields = 4 Then WriteHistory()
            End Try
            '
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
            '
            intFields = intFields + 1
        Loop
        '
        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "This can take a while. Please be patient ... " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            Application.DoEvents()
        End If
        intFields = 1
        Do Until intFields > 2
            Try
                ' MotionShortName is added as char(20) to Motions here and to MotionTypes in the
                ' next loop, each in both the main and the history database, with a separate probe
                ' for each table so one already upgraded doesn't block the other.
                m_strSQL = "SELECT MotionShortName FROM Motions;"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then ReadMain8()
                If intFields = 2 Or intFields = 4 Then ReadHistory8()
            Catch ex As Exception
                m_strSQL = "ALTER TABLE Motions ADD COLUMN MotionShortName char(20);"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then WriteMain()
                If intFields = 2 Or intFields = 4 Then WriteHistory()
            End Try
            '
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
            '
            intFields = intFields + 1
        Loop
        '
        intFields = 1
        Do Until intFields > 2
            Try
                m_strSQL = "SELECT MotionShortName FROM MotionTypes;"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then ReadMain8()
                If intFields = 2 Or intFields = 4 Then ReadHistory8()
            Catch ex As Exception
                m_strSQL = "ALTER TABLE MotionTypes ADD COLUMN MotionShortName char(20);"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then WriteMain()
                If intFields = 2 Or intFields = 4 Then WriteHistory()
            End Try
            '
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
            '
            intFields = intFields + 1
        Loop
        '
        Try
            ' Runs against the main database only: there is no intFields loop around it, so Users
            ' in the history database is neither probed nor altered for Skip11.
            m_strSQL = "SELECT Skip11 FROM Users;"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            ReadMain8()
        Catch ex As Exception
            m_strSQL = "ALTER TABLE Users ADD COLUMN Skip11 Bit;"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            WriteMain()
        End Try
        '
        intFields = 1
        Do Until intFields > 2
            Try
                ' The probe selects AutoNumber even though the CREATE in the Catch leaves that
                ' column out. On a database without PrintHistory the table is created here, and
                ' the next loop's identical probe then fails on the missing column and adds it as
                ' a counter primary key. Both loops must stay in this order for the key to be
                ' added in the same run.
                m_strSQL = "SELECT AutoNumber FROM PrintHistory;"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then ReadMain3()
                If intFields = 2 Or intFields = 4 Then ReadHistory5()
            Catch ex As Exception
                m_strSQL = "CREATE TABLE PrintHistory (OnlineID char(34)"
                m_strSQL = m_strSQL & ", RecordID char(25)"
                m_strSQL = m_strSQL & ", RecordStamp DateTime"
                m_strSQL = m_strSQL & ", HistoryRemark char(255)"
                m_strSQL = m_strSQL & ", AccountNumber char(30)"
                m_strSQL = m_strSQL & ", DeleteDate DateTime"
                m_strSQL = m_strSQL & ", TodayDate DateTime"
                m_strSQL = m_strSQL & ");"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then WriteMain()
                If intFields = 2 Or intFields = 4 Then WriteHistory()
            End Try
            '
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
            '
            intFields = intFields + 1
        Loop
        intFields = 1
        Do Until intFields > 2
            Try
                m_strSQL = "SELECT AutoNumber FROM PrintHistory;"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then ReadMain3()
                If intFields = 2 Or intFields = 4 Then ReadHistory5()
            Catch ex As Exception
                ' COUNTER makes AutoNumber an auto-incrementing column, and the CONSTRAINT clause
                ' makes it the primary key under the name AutoNumber. This only runs when the
                ' table exists but the probe for AutoNumber fails.
                m_strSQL = "ALTER TABLE PrintHistory ADD COLUMN AutoNumber COUNTER CONSTRAINT"
                m_strSQL = m_strSQL & " AutoNumber PRIMARY KEY;"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then WriteMain()
                If intFields = 2 Or intFields = 4 Then WriteHistory()
            End Try
            '
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
            '
            intFields = intFields + 1
        Loop

        intFields = 1
        Do Until intFields > 2
            Try
                ' Removal works the reverse way: the DROP is reached only when the SELECT
                ' succeeds, that is, while the column still exists. If it is already gone the read
                ' throws and the empty Catch skips the DROP; a DROP that fails is swallowed the
                ' same way, so the loop carries on either way.
                m_strSQL = "SELECT ToDoPossDebtorExams FROM Users;"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then ReadMain8()
                If intFields = 2 Or intFields = 4 Then ReadHistory8()
                m_strSQL = "ALTER TABLE Users DROP COLUMN ToDoPossDebtorExams;"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then WriteMain()
                If intFields = 2 Or intFields = 4 Then WriteHistory()
            Catch ex As Exception
            End Try
            '
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
            '
            intFields = intFields + 1
        Loop
        '
        intFields = 1
        Do Until intFields > 2
            Try
                m_strSQL = "SELECT ToDoDebtorExams FROM Users;"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then ReadMain8()
                If intFields = 2 Or intFields = 4 Then ReadHistory8()
                m_strSQL = "ALTER TABLE Users DROP COLUMN ToDoDebtorExams;"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then WriteMain()
                If intFields = 2 Or intFields = 4 Then WriteHistory()
            Catch ex As Exception
            End Try
            '
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
            '
            intFields = intFields + 1
        Loop

        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "This can take a while. Please be patient ... " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            Application.DoEvents()
        End If
        intFields = 1
        Do Until intFields > 2
            Try
                ' Same select-then-drop pattern for DebtorExam in Garnishments, in both databases;
                ' the empty Catch means a database without the column just moves on to the
                ' progress update.
                m_strSQL = "SELECT DebtorExam FROM Garnishments;"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then ReadMain8()
                If intFields = 2 Or intFields = 4 Then ReadHistory8()
                m_strSQL = "ALTER TABLE Garnishments DROP COLUMN DebtorExam;"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then WriteMain()
                If intFields = 2 Or intFields = 4 Then WriteHistory()
            Catch ex As Exception
            End Try
            '
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
            '
            intFields = intFields + 1
        Loop
        '
        intFields = 1
        ' This loop runs to 4, so with strTableNames the DROP reaches Judgment and JudgmentH in
        ' the main database (intFields 1 and 3) and in the history database (2 and 4). Each pass
        ' has its own Try, so a table that lacks the column doesn't stop the other three.
        Do Until intFields > 4
            'Load all of the Judgments from the Main Section.
            Try
                ' For intFields = 4 this reads SELECT ActiveDebtorExam FROM JudgmentH; through
                ' ReadHistory5, and the DROP below names the same suffixed table.
                m_strSQL = "SELECT ActiveDebtorExam FROM Judgment" & strTableNames(intFields) & ";"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then ReadMain5()
                If intFields = 2 Or intFields = 4 Then ReadHistory5()
                m_strSQL = "ALTER TABLE Judgment" & strTableNames(intFields) & " DROP COLUMN ActiveDebtorExam;"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then WriteMain()
                If intFields = 2 Or intFields = 4 Then WriteHistory()
            Catch ex As Exception
            End Try
            '
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
            '
            intFields = intFields + 1
        Loop
        '
        '
        intFields = 1
        Do Until intFields > 4
            'Load all of the Judgments from the Main Section.
            Try
                ' Same four-table removal for PossDebtorExam; the suffix from strTableNames is
                ' used in both the probe and the DROP, so they always name the same table.
                m_strSQL = "SELECT PossDebtorExam FROM Judgment" & strTableNames(intFields) & ";"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then ReadMain5()
                If intFields = 2 Or intFields = 4 Then ReadHistory5()
                m_strSQL = "ALTER TABLE Judgment" & strTableNames(intFields) & " DROP COLUMN PossDebtorExam;"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then WriteMain()
                If intFields = 2 Or intFields = 4 Then WriteHistory()
            Catch ex As Exception
            End Try
            '
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
            '
            intFields = intFields + 1
        Loop
        'added 12/10/2016
        intFields = 1
        Do Until intFields > 4
            Try
                ' The probe reads a marker column from DBChanges1 instead of the changed table,
                ' since selecting County would succeed whether or not its size had been changed.
                ' The marker name carries the table suffix, so JudgmentH has its own marker;
                ' passes 1 and 3 check the main database's DBChanges1, passes 2 and 4 the history
                ' database's.
                m_strSQL = "SELECT CourtLen20161210" & strTableNames(intFields) & " FROM DBChanges1;"
                If intFields = 1 Or intFields = 3 Then ReadMain5()
                If intFields = 2 Or intFields = 4 Then ReadHistory5()
            Catch ex As Exception
                ' Sets County and CountyUpperCase to char(25) in this pass's Judgment table, then
                ' adds the marker column so the next run's probe succeeds and the ALTERs aren't
                ' repeated. If an ALTER fails, the exception leaves the method from inside this
                ' Catch before the marker is added.
                m_strSQL = "ALTER TABLE Judgment" & strTableNames(intFields) & " ALTER COLUMN County Char(25);"
                If intFields = 1 Or intFields = 3 Then WriteMain()
                If intFields = 2 Or intFields = 4 Then WriteHistory()
                '
                m_strSQL = "ALTER TABLE Judgment" & strTableNames(intFields) & " ALTER COLUMN CountyUpperCase Char(25);"
                If intFields = 1 Or intFields = 3 Then WriteMain()
                If intFields = 2 Or intFields = 4 Then WriteHistory()
                '
                m_strSQL = "ALTER TABLE DBChanges1 ADD COLUMN CourtLen20161210" & strTableNames(intFields) & " Char(1);"
                If intFields = 1 Or intFields = 3 Then WriteMain()
                If intFields = 2 Or intFields = 4 Then WriteHistory()
            End Try
            '
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
            '
            intFields = intFields + 1
        Loop
        '
        intFields = 1
        Do Until intFields > 2
            Try
                ' Same marker scheme for Courts_Sheriffs, but only intFields 1 and 2 run, so only
                ' the unsuffixed table in each database is changed and only the unsuffixed marker
                ' is written.
                m_strSQL = "SELECT CourtSLen20161210" & strTableNames(intFields) & " FROM DBChanges1;"
                If intFields = 1 Or intFields = 3 Then ReadMain5()
                If intFields = 2 Or intFields = 4 Then ReadHistory5()
            Catch ex As Exception
                m_strSQL = "ALTER TABLE Courts_Sheriffs" & strTableNames(intFields) & " ALTER COLUMN County Char(25);"
                If intFields = 1 Or intFields = 3 Then WriteMain()
                If intFields = 2 Or intFields = 4 Then WriteHistory()
                '
                m_strSQL = "ALTER TABLE DBChanges1 ADD COLUMN CourtSLen20161210" & strTableNames(intFields) & " Char(1);"
                If intFields = 1 Or intFields = 3 Then WriteMain()
                If intFields = 2 Or intFields = 4 Then WriteHistory()
            End Try
            '
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
            '
            intFields = intFields + 1
        Loop
        '
        '
        intFields = 1
        Do Until intFields > 2
            Try
                ' LetterTable gets the same County char(25) change, guarded by its own marker
                ' column in each database's DBChanges1; the marker is added after the ALTER so a
                ' failed ALTER leaves it absent.
                m_strSQL = "SELECT LetterCourtLen20161214" & strTableNames(intFields) & " FROM DBChanges1;"
                If intFields = 1 Or intFields = 3 Then ReadMain5()
                If intFields = 2 Or intFields = 4 Then ReadHistory5()
            Catch ex As Exception
                m_strSQL = "ALTER TABLE LetterTable" & strTableNames(intFields) & " ALTER COLUMN County Char(25);"
                If intFields = 1 Or intFields = 3 Then WriteMain()
                If intFields = 2 Or intFields = 4 Then WriteHistory()
                '
                m_strSQL = "ALTER TABLE DBChanges1 ADD COLUMN LetterCourtLen20161214" & strTableNames(intFields) & " Char(1);"
                If intFields = 1 Or intFields = 3 Then WriteMain()
                If intFields = 2 Or intFields = 4 Then WriteHistory()
            End Try
            '
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
            '
            intFields = intFields + 1
        Loop
        '
        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "This can take a while. Please be patient ... " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            Application.DoEvents()
        End If
        ' Only runs when the current company is one of these three IDs. The arrays pair an old
        ' CourtAddress string (strAddress) with its normalized form (strNAddress) by matching
        ' index, and several old spellings map to the same new text. Index 0 is unused, matching
        ' the For intX = 1 To 21 loop.
        If p_strCompanyID = p_strBrisanixID Or p_strCompanyID = p_strHankID Or p_strCompanyID = p_strFensabexID Then
            'change the court address
            Dim strAddress(21) As String
            Dim strNAddress(21) As String
            strAddress(1) = "100 W. Patrick Street, Frederick, MD  21701"
            strNAddress(1) = "100 W. Patrick St, Frederick, MD 21701"
            '
            strAddress(2) = "101 North Court Street, Westminster, MD  21157"
            strNAddress(2) = "101 North Court St, Westminster, MD  21157"
            '
            strAddress(3) = "11 Washington Avenue, P.O. Box 3070, La Plata, MD  20646"
            strNAddress(3) = "11 Washington Ave, PO Box 3070, La Plata, MD  20646"
            '
            strAddress(4) = "111 N Calvert St, Baltimore MD, MD  21202"
            strNAddress(4) = "111 North Calvert Street, Room 462, Baltimore, MD  21202"
            '
            strAddress(5) = "120 Broadway, Centreville, Md  21617"
            strNAddress(5) = "120 Broadway, Centreville, MD  21617"
            '
            strAddress(6) = "120 E Chesapeake St, Towson, MD  21286"
            strNAddress(6) = "120 E. Chesapeake Ave, Towson, MD  21286"
            '
            strAddress(7) = "120 E. Chesapeake Avenue, Towson, MD  21286"
            strNAddress(7) = "120 E. Chesapeake Ave, Towson, MD  21286"
            '
            strAddress(8) = "120 E. Chesapeake Avenue, Towson, MD  21286-5307"
            strNAddress(8) = "120 E. Chesapeake Ave, Towson, MD  21286"
            '
            strAddress(9) = "123 South Liberty Street, 2nd Floor, Cumberland, Md  21502"
            strNAddress(9) = "123 S Liberty St, 2nd Floor, Cumberland, MD  21502"
            '
            strAddress(10) = "14735 Main Street, Room 173b, Upper Marlboro, MD  20772"
            strNAddress(10) = "14735 Main St, Upper Marlboro, MD  20772"
            '
            strAddress(11) = "14735 Main Street, Upper Marlboro, MD  20772"
            strNAddress(11) = "14735 Main St, Upper Marlboro, MD  20772"
            '
            strAddress(12) = "191 East Jefferson Street, Rockville, MD  20850"
            strNAddress(12) = "191 East Jefferson St, Rockville, MD  20850"
            '
            strAddress(13) = "301 Commerce Street, Snow Hill, MD  21863"
            strNAddress(13) = "301 Commerce St, Snow Hill, MD  21863"
            '
            strAddress(14) = "3451 Courthouse Drive, Ellicott City, MD  21043-4377"
            strNAddress(14) = "3451 Courthouse Drive, Ellicot City, MD  21043"
            '
            strAddress(15) = "36 W Antietam Street, Hagerstown, MD  21740 "
            strNAddress(15) = "36 W Antietam St, Hagerstown, MD  21740 "
            '
            strAddress(16) = "501 E Fayette St, Baltimore Md 21202, MD  21202"
            strNAddress(16) = "501 E Fayette St, Baltimore, MD  21202"
            '
            strAddress(17) = "7500 Gov Ritchie Hwy, Glen Burnie, MD  21061-3705"
            strNAddress(17) = "7500 Gov. Ritchie Hwy, Glen Burnie, MD  21061"
            '
            strAddress(18) = "7500 Gov. Ritchie Highway, Glen Burnie, MD  21061"
            strNAddress(18) = "7500 Gov. Ritchie Hwy, Glen Burnie, MD  21061"
            '
            strAddress(19) = "7500 Gov Ritchie Hwy, Glen Burnie, MD  21061"
            strNAddress(19) = "7500 Gov. Ritchie Hwy, Glen Burnie, MD  21061"
            '
            strAddress(20) = "8552 2nd Ave   Silver Spring MD 20910-3364"
            strNAddress(20) = "8552 Second Ave, Silver Spring, MD  20910"
            '
            strAddress(21) = "8552 Second Avenue, Silver Spring, MD  20910"
            strNAddress(21) = "8552 Second Ave, Silver Spring, MD  20910"
            '
            For intX = 1 To 21
                ' Each address pair is sent to both databases, so 21 pairs make 42 UPDATE
                ' statements. The WHERE needs an exact match on the old text, so rows already
                ' normalized no longer match and later runs change nothing more. None of these
                ' literals contains an apostrophe, so they are inlined without doubling.
                intFields = 1
                Do Until intFields > 2
                    ' The filter uses p_strHankID, not p_strCompanyID, so whichever of the three
                    ' companies is logged in, only rows owned by that one ID are updated. Trim is
                    ' applied to both texts, so a trailing space in a literal is not part of the
                    ' match or the new value.
                    m_strSQL = "UPDATE Judgment Set CourtAddress = '" & Trim(strNAddress(intX)) & "'"
                    m_strSQL = m_strSQL & " WHERE CourtAddress = '" & Trim(strAddress(intX)) & "'"
                    m_strSQL = m_strSQL & " AND OnlineID = '" & p_strHankID & "';"
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    If intFields = 1 Or intFields = 3 Then WriteMain()
                    If intFields = 2 Or intFields = 4 Then WriteHistory()
                    '
                    m_shoStatusBar = m_shoStatusBar + 1
                    If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
                    ProgressBar1.Value = m_shoStatusBar
                    ProgressBar1.Refresh()
                    Cursor.Current = Cursors.WaitCursor
                    Application.DoEvents()
                    '
                    intFields = intFields + 1
                Loop
            Next
        End If
        '
        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "This can take a while. Please be patient ... " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            Application.DoEvents()
        End If
        intFields = 1
        ' Adds the yes/no column BillOJCSeperate to Expenses and ExpensesH in both databases; the
        ' loop runs to 4 so all four table and database combinations are probed separately.
        Do Until intFields > 4
            Try
                m_strSQL = "SELECT BillOJCSeperate FROM Expenses" & strTableNames(intFields) & ";"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then ReadMain5()
                If intFields = 2 Or intFields = 4 Then ReadHistory5()
            Catch ex As Exception
                m_strSQL = "ALTER TABLE Expenses" & strTableNames(intFields) & " ADD COLUMN BillOJCSeperate yesno;"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then WriteMain()
                If intFields = 2 Or intFields = 4 Then WriteHistory()
            End Try
            '
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
            '
            intFields = intFields + 1
        Loop
        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "This can take a while. Please be patient ... " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            Application.DoEvents()
        End If
        '
        intFields = 1
        Do Until intFields > 2
            Try
                ' ChecksIssued gets the same two-step setup as PrintHistory: the first probe
                ' failure creates the table without AutoNumber, and the next loop's probe then
                ' fails on that column and adds it as the counter primary key.
                m_strSQL = "SELECT AutoNumber FROM ChecksIssued;"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then ReadMain3()
                If intFields = 2 Or intFields = 4 Then ReadHistory5()
            Catch ex As Exception
                m_strSQL = "CREATE TABLE ChecksIssued (OnlineID char(34)"
                m_strSQL = m_strSQL & ", RecordID char(25)"
                m_strSQL = m_strSQL & ", RecordStamp DateTime"
                m_strSQL = m_strSQL & ", CheckMemo char(50)"
                m_strSQL = m_strSQL & ", AccountNumber char(30)"
                m_strSQL = m_strSQL & ", CheckDate DateTime"
                m_strSQL = m_strSQL & ");"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then WriteMain()
                If intFields = 2 Or intFields = 4 Then WriteHistory()
            End Try
            '
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
            '
            intFields = intFields + 1
        Loop
        '
        intFields = 1
        Do Until intFields > 2
            Try
                m_strSQL = "SELECT AutoNumber FROM ChecksIssued;"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then ReadMain3()
                If intFields = 2 Or intFields = 4 Then ReadHistory5()
            Catch ex As Exception
                m_strSQL = "ALTER TABLE ChecksIssued ADD COLUMN AutoNumber COUNTER CONSTRAINT"
                m_strSQL = m_strSQL & " AutoNumber PRIMARY KEY;"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then WriteMain()
                If intFields = 2 Or intFields = 4 Then WriteHistory()
            End Try
            '
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
            '
            intFields = intFields + 1
        Loop
        '
        ' created 12/26/2016
        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "This can take a while. Please be patient ... " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            Application.DoEvents()
        End If
        intFields = 1
        Do Until intFields > 2
            Try
                ' Name4Court is created here with the debtor ID, account number and a char(102)
                ' name column; its AutoNumber key is added by the loop inside the one-time fill
                ' below, which checks for it before inserting rows.
                m_strSQL = "SELECT AutoNumber FROM Name4Court;"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then ReadMain3()
                If intFields = 2 Or intFields = 4 Then ReadHistory5()
            Catch ex As Exception
                m_strSQL = "CREATE TABLE Name4Court (OnlineID char(34)"
                m_strSQL = m_strSQL & ", RecordID char(25)"
                m_strSQL = m_strSQL & ", RecordStamp DateTime"
                m_strSQL = m_strSQL & ", IDNumber char(25)"
                m_strSQL = m_strSQL & ", AccountNumber char(30)"
                m_strSQL = m_strSQL & ", D_Name4Court char(102)"
                m_strSQL = m_strSQL & ");"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then WriteMain()
                If intFields = 2 Or intFields = 4 Then WriteHistory()
            End Try
            '
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
            '
            intFields = intFields + 1
        Loop
        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "This can take a while. Please be patient ... " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            Application.DoEvents()
        End If
        '
        'Fill the Name4Court table with a record for each debtor name and account number, once.
        Try
            ' One-time fill guarded by its marker column in the main database's DBChanges1, read
            ' through ReadMain9. When the marker exists the whole Catch is skipped; when it is
            ' missing, the rows, the sync entries and the marker are all written to the main
            ' database.
            m_strSQL = "SELECT Name4Court20170526 FROM DBChanges1;"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            ReadMain9()
        Catch ex As Exception
            intFields = 1
            Do Until intFields > 2
                Try
                    ' Repeats the AutoNumber check for both databases before filling, so
                    ' Name4Court has its counter key before rows are inserted into it.
                    m_strSQL = "SELECT AutoNumber FROM Name4Court;"
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    If intFields = 1 Or intFields = 3 Then ReadMain3()
                    If intFields = 2 Or intFields = 4 Then ReadHistory5()
                Catch ex1 As Exception
                    m_strSQL = "ALTER TABLE Name4Court ADD COLUMN AutoNumber COUNTER CONSTRAINT"
                    m_strSQL = m_strSQL & " AutoNumber PRIMARY KEY;"
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    If intFields = 1 Or intFields = 3 Then WriteMain()
                    If intFields = 2 Or intFields = 4 Then WriteHistory()
                End Try
                '
                m_shoStatusBar = m_shoStatusBar + 1
                If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
                ProgressBar1.Value = m_shoStatusBar
                ProgressBar1.Refresh()
                Cursor.Current = Cursors.WaitCursor
                Application.DoEvents()
                '
                intFields = intFields + 1
            Loop
            If p_shoBrisanixSeeLine = 1 Then
                LblPanelLabel.Text = "This can take a while. Please be patient ... " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                Application.DoEvents()
            End If
            '
            Try
                ' Reads every debtor of the current company with its D_Name4Court and IDNumber.
                ' This step depends on Debtors still having D_Name4Court, which a block further
                ' down drops after a cutoff date, so it has to stay ahead of that drop; if the
                ' read fails, the surrounding Try swallows it.
                m_strSQL = "SELECT D_Name4Court, IDNumber FROM Debtors WHERE OnlineID ='" & p_strCompanyID & "';"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                ' m_strWhichRead selects where ReadDataMain puts its rows: with "4" they are read
                ' from m_recSelect4, and "5" further down is read from m_recSelect5.
                m_strWhichRead = "4"
                ReadDataMain()
                If m_recSelect4.Rows.Count > 0 Then
                    For intX = 0 To m_recSelect4.Rows.Count - 1
                        ' The label shows progress per debtor, for example Updating Record 3 of
                        ' 40; strTo holds the name for the court record and strWhoFor the debtor's
                        ' IDNumber, both trimmed.
                        LblPanelLabel.Text = "Updating Record " & intX + 1 & " of " & m_recSelect4.Rows.Count
                        Application.DoEvents()
                        strTo = Trim(m_recSelect4.Rows(intX)("D_Name4Court").ToString)
                        strWhoFor = Trim(m_recSelect4.Rows(intX)("IDNumber").ToString)
                        '
                        'double up any ' sign in the name.
                        myString = strTo
                        ' Doubles each apostrophe so the name can sit inside a single-quoted SQL
                        ' literal: ab'c becomes ab''c. Names without an apostrophe skip the loop
                        ' and keep strTo as read. Mid is 1-based, so intZ runs from 1 to Len.
                        If InStr(myString, "'", CompareMethod.Binary) > 0 Then
                            strNewString = ""
                            For intZ = 1 To Len(myString)
                                strChar = Mid(myString, intZ, 1)
                                If strChar = "'" Then strNewString = strNewString & "'"
                                strNewString = strNewString & strChar
                            Next
                            strTo = strNewString
                        End If
                        '
                        If p_shoBrisanixSeeLine = 1 Then
                            LblPanelLabel.Text = "Updating Record " & intX + 1 & " of " & m_recSelect4.Rows.Count & "    " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                            Application.DoEvents()
                        End If
                        'read what accounts we have for this debtor
                        m_strSQL = "SELECT AccountNumber FROM DebtorIndex"
                        ' Lists the accounts linked to this debtor in DebtorIndex for the current
                        ' company; each non-empty account gets its own Name4Court row, so a debtor
                        ' with two accounts produces two rows.
                        m_strSQL = m_strSQL & " WHERE OnlineID = '" & p_strCompanyID & "'"
                        m_strSQL = m_strSQL & " AND IDNumber = '" & strWhoFor & "';"
                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                        m_strWhichRead = "5"
                        ReadDataMain()
                        If m_recSelect5.Rows.Count > 0 Then
                            For intY = 0 To m_recSelect5.Rows.Count - 1
                                strAccountNumber = Trim(m_recSelect5.Rows(intY)("AccountNumber").ToString)
                                ' Text comparison with empty text, so any non-empty account number
                                ' passes and blank ones are skipped without a lookup or insert.
                                If strAccountNumber > "" Then
                                    ' Checks whether this company, account and debtor already have
                                    ' a Name4Court row. With m_shoUseDatabase set to 1 and
                                    ' m_strWhichRead to "2", the result of ReadOnline is then
                                    ' taken from m_recSelect2.
                                    m_strSQL = "SELECT RecordID FROM Name4Court"
                                    m_strSQL = m_strSQL & " WHERE OnlineID = '" & p_strCompanyID & "'"
                                    m_strSQL = m_strSQL & " AND AccountNumber = '" & strAccountNumber & "'"
                                    m_strSQL = m_strSQL & " AND IDNumber = '" & strWhoFor & "';"
                                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                                    m_strWhichRead = "2"
                                    m_shoUseDatabase = 1
                                    ReadOnline()
                                    intAddOne = 0
                                    ' intAddOne becomes 1 only when the lookup found no row, so an
                                    ' account that already has a Name4Court row is left alone and
                                    ' a rerun doesn't add a duplicate.
                                    If m_recSelect2.Rows.Count = 0 Then intAddOne = 1
                                    '
                                    If intAddOne = 1 Then
                                        'since we only need to do this once I will just do an insert for all
                                        NewIDNumber()
                                        ' The new ID is captured at once, because the Name4Court
                                        ' row and all its DranoRenRI rows must carry this same
                                        ' RecordID.
                                        strRecordID = m_strNewIDNumber
                                        ' The insert carries the account, company, current UTC
                                        ' time, new RecordID, escaped name and debtor ID.
                                        ' Now.ToUniversalTime is turned into text by
                                        ' concatenation, so the stamp's format follows the
                                        ' machine's culture settings.
                                        strSQL = "INSERT INTO Name4Court (AccountNumber, OnlineID, RecordStamp, RecordID, D_Name4Court, IDNumber"
                                        strSQL = strSQL & ") VALUES ("
                                        strSQL = strSQL & "'" & strAccountNumber & "'"
                                        strSQL = strSQL & ", '" & p_strCompanyID & "'"
                                        strSQL = strSQL & ", '" & Now.ToUniversalTime & "'"
                                        strSQL = strSQL & ", '" & strRecordID & "'"
                                        strSQL = strSQL & ", '" & strTo & "'"
                                        strSQL = strSQL & ", '" & strWhoFor & "'"
                                        strSQL = strSQL & ");"
                                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                                        m_strSQL = strSQL
                                        ' WriteMain sends the insert to the main database; the
                                        ' sync rows below are written only after it, so they
                                        ' always refer to a RecordID that was just used.
                                        WriteMain()
                                        'I now need to insert the record into the sync table for all companies so it will auto update later
                                        If p_shoBrisanixSeeLine = 1 Then
                                            LblPanelLabel.Text = "Updating Record " & intX + 1 & " of " & m_recSelect4.Rows.Count & "    " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                                            Application.DoEvents()
                                        End If
                                        strWhichTable = "Name4Court"
                                        ' Writes one DranoRenRI row per related company, all
                                        ' pointing at the new RecordID. When intCoIDCnt is 0, none
                                        ' are written. For example, 3 related companies and 2
                                        ' accounts give 2 Name4Court rows and 6 sync rows.
                                        For intZ1 = 1 To intCoIDCnt
                                            strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                                            strSQL = strSQL & ") VALUES ("
                                            strSQL = strSQL & "'" & strRecordID & "'"
                                            strSQL = strSQL & ", '" & p_strCompanyID & "'"
                                            strSQL = strSQL & ", '" & strCoIDs(intZ1) & "'"
                                            strSQL = strSQL & ", '" & strWhichTable & "'"
                                            strSQL = strSQL & ");"
                                            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                                            m_strSQL = strSQL
                                            WriteMain()
                                        Next
                                    End If
                                End If
                            Next
                        End If
                        '
                        m_shoStatusBar = m_shoStatusBar + 1
                        If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
                        ProgressBar1.Value = m_shoStatusBar
                        ProgressBar1.Refresh()
                        Cursor.Current = Cursors.WaitCursor
                        Application.DoEvents()
                    Next
                    If p_shoBrisanixSeeLine = 1 Then
                        LblPanelLabel.Text = "This can take a while. Please be patient ... " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                        Application.DoEvents()
                    End If
                End If
            Catch ex1 As Exception
            End Try
            'save
            m_strSQL = "ALTER TABLE DBChanges1 ADD COLUMN Name4Court20170526 char(1);"
            ' Adds the marker so the fill is skipped on later runs. It sits after the inner Try,
            ' whose Catch is empty, so the marker is written even when the fill stopped partway
            ' through the debtors.
            WriteMain()
        End Try
        '
        m_shoStatusBar = m_shoStatusBar + 1
        If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
        ProgressBar1.Value = m_shoStatusBar
        ProgressBar1.Refresh()
        Cursor.Current = Cursors.WaitCursor
        Application.DoEvents()
        '
        LblPanelLabel.Text = "This can take a while. Please be patient ... "
        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "This can take a while. Please be patient ... " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            Application.DoEvents()
        End If
        'After 8/1/2017 remove the D_Name4Court column from the Debtors tables.
        Dim dtCoID As Date
        ' D_Name4Court is removed only once today's date is past the fixed cutoff parsed here;
        ' before then the whole block is skipped and the column stays. CDate reads the literal
        ' using the current culture's date rules.
        dtCoID = CDate("8/1/2017")
        If Today > dtCoID Then
            intFields = 1
            Do Until intFields > 4
                Try
                    ' Drops D_Name4Court from Debtors and DebtorsH in both databases; because the
                    ' SELECT must succeed first, a table that no longer has the column is left
                    ' untouched.
                    m_strSQL = "SELECT D_Name4Court FROM Debtors" & strTableNames(intFields) & ";"
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    If intFields = 1 Or intFields = 3 Then ReadMain9()
                    If intFields = 2 Or intFields = 4 Then ReadHistory9()
                    m_strSQL = "ALTER TABLE Debtors" & strTableNames(intFields) & " DROP COLUMN D_Name4Court;"
                    If intFields = 1 Or intFields = 3 Then WriteMain()
                    If intFields = 2 Or intFields = 4 Then WriteHistory()
                Catch ex As Exception
                End Try
                '
                m_shoStatusBar = m_shoStatusBar + 1
                If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
                ProgressBar1.Value = m_shoStatusBar
                ProgressBar1.Refresh()
                Cursor.Current = Cursors.WaitCursor
                Application.DoEvents()
                '
                intFields = intFields + 1
            Loop
        End If
        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "This can take a while. Please be patient ... " & New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            Application.DoEvents()
        End If
        intFields = 1
        Do Until intFields > 2
            Try
                ' Only MyFieldName16 is probed; when it is missing, the Catch adds columns 16
                ' through 20 in one pass. strChar1 is the trimmed number, so intX = 17 gives
                ' MyFieldName17 char(25). When 16 exists, none of 17 to 20 is checked or added.
                m_strSQL = "SELECT MyFieldName16 FROM POELocates;"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then ReadMain8()
                If intFields = 2 Or intFields = 4 Then ReadHistory8()
            Catch ex As Exception
                For intX = 16 To 20
                    strChar1 = Trim(CStr(intX))
                    m_strSQL = "ALTER TABLE POELocates ADD COLUMN MyFieldName" & strChar1 & " char(25);"
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    If intFields = 1 Or intFields = 3 Then WriteMain()
                    If intFields = 2 Or intFields = 4 Then WriteHistory()
                Next
            End Try
            '
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
            '
            intFields = intFields + 1
        Loop
        'created 1/17/2017
        intFields = 1
        Do Until intFields > 2
            Try
                ' Same five-column step for AvailableName16 to AvailableName20, each char(25),
                ' probed through AvailableName16 alone in each database.
                m_strSQL = "SELECT AvailableName16 FROM POELocates;"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then ReadMain8()
                If intFields = 2 Or intFields = 4 Then ReadHistory8()
            Catch ex As Exception
                For intX = 16 To 20
                    strChar1 = Trim(CStr(intX))
                    m_strSQL = "ALTER TABLE POELocates ADD COLUMN AvailableName" & strChar1 & " char(25);"
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    If intFields = 1 Or intFields = 3 Then WriteMain()
                    If intFields = 2 Or intFields = 4 Then WriteHistory()
                Next
            End Try
            '
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
            '
            intFields = intFields + 1
        Loop
        'created 1/17/2017
        intFields = 1
        Do Until intFields > 2
            Try
                ' Same five-column step for MyOrder16 to MyOrder20, each only char(2), probed
                ' through MyOrder16 alone.
                m_strSQL = "SELECT MyOrder16 FROM POELocates;"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then ReadMain8()
                If intFields = 2 Or intFields = 4 Then ReadHistory8()
            Catch ex As Exception
                For intX = 16 To 20
                    strChar1 = Trim(CStr(intX))
                    m_strSQL = "ALTER TABLE POELocates ADD COLUMN MyOrder" & strChar1 & " char(2);"
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    If intFields = 1 Or intFields = 3 Then WriteMain()
                    If intFields = 2 Or intFields = 4 Then WriteHistory()
                Next
            End Try
            '
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
            '
            intFields = intFields + 1
        Loop
        '
        intFields = 1
        Do Until intFields > 2
            Try
                ' BalanceDue is added as text of up to 10 characters, not as a numeric or currency
                ' column, to POELocates in both databases.
                m_strSQL = "SELECT BalanceDue FROM POELocates;"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then ReadMain8()
                If intFields = 2 Or intFields = 4 Then ReadHistory8()
            Catch ex As Exception
                m_strSQL = "ALTER TABLE POELocates ADD COLUMN BalanceDue char(10);"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then WriteMain()
                If intFields = 2 Or intFields = 4 Then WriteHistory()
            End Try
            '
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
            '
            intFields = intFields + 1
        Loop
        '
        intFields = 1
        Do Until intFields > 2
            Try
                m_strSQL = "SELECT AutoNumber FROM NonScheduledLetters;"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then ReadMain3()
                If intFields = 2 Or intFields = 4 Then ReadHistory5()
            Catch ex As Exception
                ' AutoNumber here is a plain Number column, not a counter. Right after adding it,
                ' the UPDATE copies IdNumber into it so existing rows get a value; both statements
                ' run only in the pass where the probe failed.
                m_strSQL = "ALTER TABLE NonScheduledLetters ADD COLUMN AutoNumber Number"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then WriteMain()
                If intFields = 2 Or intFields = 4 Then WriteHistory()
                '
                m_strSQL = "UPDATE NonScheduledLetters SET AutoNumber = IdNumber;"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then WriteMain()
                If intFields = 2 Or intFields = 4 Then WriteHistory()
            End Try
            '
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
            '
            intFields = intFields + 1
        Loop
        intFields = 1
        Do Until intFields > 2
            Try
                ' If RecordID exists, the main pass (intFields = 1) gives each letter whose
                ' RecordID is empty a new ID; if it doesn't, the Catch adds the column and then
                ' gives every letter in the main table a new ID. The history pass only probes or
                ' adds the column.
                m_strSQL = "SELECT RecordID FROM NonScheduledLetters;"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then ReadMain8()
                If intFields = 2 Or intFields = 4 Then ReadHistory8()
                If intFields = 1 Then
                    ' Selects rows whose RecordID is empty text; each one gets its own NewIDNumber
                    ' value, written back by its AutoNumber. The rows are read from
                    ' m_recSelectMain8, which ReadMain8 fills.
                    m_strSQL = "SELECT AutoNumber FROM NonScheduledLetters WHERE RecordID = '';"
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    If intFields = 1 Or intFields = 3 Then ReadMain8()
                    If m_recSelectMain8.Rows.Count > 0 Then
                        For intX = 0 To m_recSelectMain8.Rows.Count - 1
                            ' NewIDNumber is called once per row and its result read from
                            ' m_strNewIDNumber in the statement below, before the next call
                            ' replaces it, so each row gets a distinct value.
                            NewIDNumber()
                            strAutoNumber = Trim(m_recSelectMain8.Rows(intX)("AutoNumber").ToString)
                            m_strSQL = "UPDATE NonScheduledLetters SET RecordID = '" & m_strNewIDNumber & "'"
                            ' AutoNumber is numeric, so it goes into the WHERE without quotes;
                            ' with AutoNumber 7 the statement ends WHERE AutoNumber = 7;.
                            m_strSQL = m_strSQL & " WHERE AutoNumber = " & strAutoNumber & ";"
                            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                            If intFields = 1 Or intFields = 3 Then WriteMain()
                            If intFields = 2 Or intFields = 4 Then WriteHistory()
                            m_shoStatusBar = m_shoStatusBar + 1
                            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
                            ProgressBar1.Value = m_shoStatusBar
                            ProgressBar1.Refresh()
                            Cursor.Current = Cursors.WaitCursor
                            Application.DoEvents()
                        Next
                    End If
                End If
            Catch ex As Exception
                ' Reached when RecordID is missing; after adding it, every row lacks a RecordID,
                ' so the select below takes all rows rather than only those with empty text.
                m_strSQL = "ALTER TABLE NonScheduledLetters ADD COLUMN RecordID char(25);"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then WriteMain()
                If intFields = 2 Or intFields = 4 Then WriteHistory()
                '
                If intFields = 1 Then
                    m_strSQL = "SELECT AutoNumber FROM NonScheduledLetters;"
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    If intFields = 1 Or intFields = 3 Then ReadMain8()
                    If intFields = 2 Or intFields = 4 Then ReadHistory8()
                    If m_recSelectMain8.Rows.Count > 0 Then
                        For intX = 0 To m_recSelectMain8.Rows.Count - 1
                            NewIDNumber()
                            strAutoNumber = Trim(m_recSelectMain8.Rows(intX)("AutoNumber").ToString)
                            m_strSQL = "UPDATE NonScheduledLetters SET RecordID = '" & m_strNewIDNumber & "'"
                            m_strSQL = m_strSQL & " WHERE AutoNumber = " & strAutoNumber & ";"
                            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                            If intFields = 1 Or intFields = 3 Then WriteMain()
                            If intFields = 2 Or intFields = 4 Then WriteHistory()
                            m_shoStatusBar = m_shoStatusBar + 1
                            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
                            ProgressBar1.Value = m_shoStatusBar
                            ProgressBar1.Refresh()
                            Cursor.Current = Cursors.WaitCursor
                            Application.DoEvents()
                        Next
                    End If
                End If
            End Try
            '
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
            '
            intFields = intFields + 1
        Loop
        '
        intFields = 1
        Do Until intFields > 2
            Try
                m_strSQL = "SELECT RecordStamp FROM NonScheduledLetters;"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then ReadMain8()
                If intFields = 2 Or intFields = 4 Then ReadHistory8()
            Catch ex As Exception
                ' Adds RecordStamp as datetime in each database; the backfill below runs only for
                ' the main database in the pass that created the column.
                m_strSQL = "ALTER TABLE NonScheduledLetters ADD COLUMN RecordStamp datetime;"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then WriteMain()
                If intFields = 2 Or intFields = 4 Then WriteHistory()
                '
                If intFields = 1 Then
                    ' Every letter gets the current UTC time as its stamp, and the next UPDATE
                    ' sets OnlineID to the current company for all rows in the table, not only
                    ' rows with empty values.
                    m_strSQL = "UPDATE NonScheduledLetters SET RecordStamp = '" & Now.ToUniversalTime & "';"
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    If intFields = 1 Or intFields = 3 Then WriteMain()
                    If intFields = 2 Or intFields = 4 Then WriteHistory()
                    '
                    m_strSQL = "UPDATE NonScheduledLetters SET OnlineID = '" & p_strCompanyID & "';"
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    If intFields = 1 Or intFields = 3 Then WriteMain()
                    If intFields = 2 Or intFields = 4 Then WriteHistory()
                End If
            End Try
            '
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
            '
            intFields = intFields + 1
        Loop
        '
        'these companies get their search dates cleared once.
        strCoID1 = "J212086A28A20115A22A34X61QD70Q8NSK"
        ' The six literal IDs compared below; only those companies run the SearchDates clear, and
        ' each of them does it at most once per database because of the marker.
        strCoID2 = "H2120412A11A20178A37A1GZC12RP9EZB4"
        strCoID3 = "D2120411A22A20162A15A5HB1QDA0XRBHP"
        strCoID4 = "v521015A22A20152A05A31KR1QDV0DT8F8"
        strCoID5 = "B520405A18A201711A16A3WD1QD303Y0AK"
        strCoID6 = "B520407A21A20172A06A43P01QDZ0HKMJC"
        If p_strCompanyID = strCoID1 Or p_strCompanyID = strCoID2 Or p_strCompanyID = strCoID3 Or p_strCompanyID = strCoID4 Or p_strCompanyID = strCoID5 Or p_strCompanyID = strCoID6 Then
            intFields = 1
            Do Until intFields > 2
                Try
                    ' Per-database marker: the clear runs once in the main database and once in
                    ' the history database, each recorded by its own DBChanges1 column with the
                    ' unsuffixed name.
                    m_strSQL = "SELECT SearchDates20170105" & strTableNames(intFields) & " FROM DBChanges1;"
                    If intFields = 1 Or intFields = 3 Then ReadMain5()
                    If intFields = 2 Or intFields = 4 Then ReadHistory5()
                Catch ex As Exception
                    ' Deletes this company's SearchDates rows that have a non-empty RecordID,
                    ' since RecordID > '' is false for empty text; the marker is added afterwards
                    ' so the delete isn't repeated.
                    m_strSQL = "DELETE FROM SearchDates WHERE RecordID > ''"
                    m_strSQL = m_strSQL & " AND OnlineID = '" & p_strCompanyID & "';"
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    If intFields = 1 Or intFields = 3 Then WriteMain()
                    If intFields = 2 Or intFields = 4 Then WriteHistory()
                    '
                    m_strSQL = "ALTER TABLE DBChanges1 ADD COLUMN SearchDates20170105" & strTableNames(intFields) & " Char(1);"
                    If intFields = 1 Or intFields = 3 Then WriteMain()
                    If intFields = 2 Or intFields = 4 Then WriteHistory()
                End Try
                '
                m_shoStatusBar = m_shoStatusBar + 1
                If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
                ProgressBar1.Value = m_shoStatusBar
                ProgressBar1.Refresh()
                Cursor.Current = Cursors.WaitCursor
                Application.DoEvents()
                '
                intFields = intFields + 1
            Loop
        End If
        '
        intFields = 1
        Do Until intFields > 4
            Try
                ' Adds Last4SSN to Debtors and DebtorsH in both databases; only the main pass with
                ' intFields = 1 backfills values, and only in the run that added the column.
                m_strSQL = "SELECT Last4SSN FROM Debtors" & strTableNames(intFields) & ";"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then ReadMain8()
                If intFields = 2 Or intFields = 4 Then ReadHistory8()
            Catch ex As Exception
                m_strSQL = "ALTER TABLE Debtors" & strTableNames(intFields) & " ADD COLUMN Last4SSN char(4);"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then WriteMain()
                If intFields = 2 Or intFields = 4 Then WriteHistory()
                '
                If intFields = 1 Then
                    ' Reads every Debtors row with a non-empty D_SSN, for all companies, into
                    ' m_recSelectMain4 through ReadMain4.
                    m_strSQL = "SELECT IDNumber, D_SSN, OnlineID FROM Debtors" & strTableNames(intFields) & " WHERE D_SSN > '';"
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    If intFields = 1 Or intFields = 3 Then ReadMain4()
                    If intFields = 2 Or intFields = 4 Then ReadHistory8()
                    If m_recSelectMain4.Rows.Count > 0 Then
                        ' Saves the label text and brings the panel to the front so per-row
                        ' progress is visible; the saved text is put back after the loop.
                        myString = LblPanelLabel.Text
                        Panel3.BringToFront()
                        Panel3.Visible = True
                        LblPanelLabel.Visible = True
                        For intY = 0 To m_recSelectMain4.Rows.Count - 1
                            strWhoFor = Trim(m_recSelectMain4.Rows(intY)("IDNumber").ToString)
                            strSSN = Trim(m_recSelectMain4.Rows(intY)("D_SSN").ToString)
                            strOnlineID = Trim(m_recSelectMain4.Rows(intY)("OnlineID").ToString)
                            ' Needs at least 4 characters; Strings.Right then keeps the last four,
                            ' so 12345 becomes 2345. Shorter values are skipped and their rows get
                            ' no Last4SSN.
                            If Len(strSSN) > 3 Then
                                strLast4SSN = Strings.Right(strSSN, 4)
                                m_strSQL = "UPDATE Debtors SET Last4SSN = '" & strLast4SSN & "'"
                                m_strSQL = m_strSQL & " WHERE IDNumber = '" & strWhoFor & "'"
                                ' Rows are matched by IDNumber and OnlineID taken from the same
                                ' row, so debtors of every company in this table are updated, not
                                ' only the current company's.
                                m_strSQL = m_strSQL & " AND OnlineID = '" & strOnlineID & "';"
                                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                                WriteMain()
                            End If
                            LblPanelLabel.Text = "Updating Record " & intY + 1 & " of " & m_recSelectMain4.Rows.Count
                            Application.DoEvents()
                        Next
                        LblPanelLabel.Text = myString
                    End If
                End If
            End Try
            '
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
            '
            intFields = intFields + 1
        Loop
        '
        intFields = 1
        Do Until intFields > 4
            'Load all of the Judgments from the Main Section.
            Try
                ' OriginalAmount and, in the next loop, OriginalPreInterest are Currency columns
                ' added to Judgment and JudgmentH in both databases; no values are copied into
                ' them.
                m_strSQL = "SELECT OriginalAmount FROM Judgment" & strTableNames(intFields) & ";"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then ReadMain8()
                If intFields = 2 Or intFields = 4 Then ReadHistory8()
            Catch ex As Exception
                m_strSQL = "ALTER TABLE Judgment" & strTableNames(intFields) & " ADD COLUMN OriginalAmount Currency;"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then WriteMain()
                If intFields = 2 Or intFields = 4 Then WriteHistory()
            End Try
            '
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
            '
            intFields = intFields + 1
        Loop
        '
        intFields = 1
        Do Until intFields > 4
            'Load all of the Judgments from the Main Section.
            Try
                m_strSQL = "SELECT OriginalPreInterest FROM Judgment" & strTableNames(intFields) & ";"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then ReadMain8()
                If intFields = 2 Or intFields = 4 Then ReadHistory8()
            Catch ex As Exception
                m_strSQL = "ALTER TABLE Judgment" & strTableNames(intFields) & " ADD COLUMN OriginalPreInterest Currency;"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then WriteMain()
                If intFields = 2 Or intFields = 4 Then WriteHistory()
            End Try
            '
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
            '
            intFields = intFields + 1
        Loop
        '
        intFields = 1
        Do Until intFields > 2
            Try
                ' Last4SSN1 to Last4SSN4 are each added as char(4) to the unsuffixed Garnishments
                ' table in the two databases; these loops run to 2, so GarnishmentsH isn't altered
                ' here.
                m_strSQL = "SELECT Last4SSN1 FROM Garnishments" & strTableNames(intFields) & ";"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then ReadMain8()
                If intFields = 2 Or intFields = 4 Then ReadHistory8()
            Catch ex As Exception
                m_strSQL = "ALTER TABLE Garnishments" & strTableNames(intFields) & " ADD COLUMN Last4SSN1 char(4);"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then WriteMain()
                If intFields = 2 Or intFields = 4 Then WriteHistory()
            End Try
            '
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
            '
            intFields = intFields + 1
        Loop
        '
        intFields = 1
        Do Until intFields > 2
            Try
                m_strSQL = "SELECT Last4SSN2 FROM Garnishments" & strTableNames(intFields) & ";"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then ReadMain8()
                If intFields = 2 Or intFields = 4 Then ReadHistory8()
            Catch ex As Exception
                m_strSQL = "ALTER TABLE Garnishments" & strTableNames(intFields) & " ADD COLUMN Last4SSN2 char(4);"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then WriteMain()
                If intFields = 2 Or intFields = 4 Then WriteHistory()
            End Try
            '
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
            '
            intFields = intFields + 1
        Loop
        '
        intFields = 1
        Do Until intFields > 2
            Try
                m_strSQL = "SELECT Last4SSN3 FROM Garnishments" & strTableNames(intFields) & ";"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then ReadMain8()
                If intFields = 2 Or intFields = 4 Then ReadHistory8()
            Catch ex As Exception
                m_strSQL = "ALTER TABLE Garnishments" & strTableNames(intFields) & " ADD COLUMN Last4SSN3 char(4);"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then WriteMain()
                If intFields = 2 Or intFields = 4 Then WriteHistory()
            End Try
            '
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
            '
            intFields = intFields + 1
        Loop
        '
        intFields = 1
        Do Until intFields > 2
            Try
                m_strSQL = "SELECT Last4SSN4 FROM Garnishments" & strTableNames(intFields) & ";"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then ReadMain8()
                If intFields = 2 Or intFields = 4 Then ReadHistory8()
            Catch ex As Exception
                m_strSQL = "ALTER TABLE Garnishments" & strTableNames(intFields) & " ADD COLUMN Last4SSN4 char(4);"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then WriteMain()
                If intFields = 2 Or intFields = 4 Then WriteHistory()
            End Try
            '
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
            '
            intFields = intFields + 1
        Loop
        '
        'queue the non scheduled letters for sync, once.
        Try
            ' Marker guard for queuing the letters for sync; the Catch path runs when the marker
            ' is missing and adds it at its end.
            m_strSQL = "SELECT NonSchedLter20180408 FROM DBChanges1;"
            ReadMain5()
        Catch ex As Exception
            ' Lists the current company's letters; each gets one DranoRenRI row per entry in
            ' strCoIDs. For example, 4 letters and 3 related IDs give 12 rows. With intCoIDCnt at
            ' 0 no rows are written, but the marker is still added.
            m_strSQL = "SELECT RecordID FROM NonScheduledLetters"
            m_strSQL = m_strSQL & " WHERE OnlineID = '" & p_strCompanyID & "';"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strWhichRead = "5"
            ReadDataMain()
            If m_recSelect5.Rows.Count > 0 Then
                For intY = 0 To m_recSelect5.Rows.Count - 1
                    strRecordID = Trim(m_recSelect5.Rows(intY)("RecordID").ToString)
                    strWhichTable = "NonScheduledLetters"
                    For intZ1 = 1 To intCoIDCnt
                        strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                        strSQL = strSQL & ") VALUES ("
                        strSQL = strSQL & "'" & strRecordID & "'"
                        strSQL = strSQL & ", '" & p_strCompanyID & "'"
                        strSQL = strSQL & ", '" & strCoIDs(intZ1) & "'"
                        strSQL = strSQL & ", '" & strWhichTable & "'"
                        strSQL = strSQL & ");"
                        m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                        m_strSQL = strSQL
                        WriteMain()
                    Next
                    m_shoStatusBar = m_shoStatusBar + 1
                    If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
                    ProgressBar1.Value = m_shoStatusBar
                    ProgressBar1.Refresh()
                    Cursor.Current = Cursors.WaitCursor
                    Application.DoEvents()
                Next
            End If
            ' Extra step only when the current company is p_strBrisanixID: the letters owned by
            ' strIDs(5) are queued with strIDs(5) as OnlineID and each of the six IDs in strIDs as
            ' WhoFor, so every such letter gets 6 rows. Index 0 of strIDs is not used.
            If p_strCompanyID = p_strBrisanixID Then
                Dim strIDs(6) As String
                strIDs(1) = p_strFensabexID
                strIDs(2) = p_strRenrabexID
                strIDs(3) = p_strBrisanixID1
                strIDs(4) = p_strBrisanixID2
                strIDs(5) = p_strHankID
                strIDs(6) = p_strHankID1
                m_strSQL = "SELECT RecordID FROM NonScheduledLetters"
                m_strSQL = m_strSQL & " WHERE OnlineID = '" & strIDs(5) & "';"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strWhichRead = "5"
                ReadDataMain()
                If m_recSelect5.Rows.Count > 0 Then
                    For intY = 0 To m_recSelect5.Rows.Count - 1
                        strRecordID = Trim(m_recSelect5.Rows(intY)("RecordID").ToString)
                        strWhichTable = "NonScheduledLetters"
                        For intZ1 = 1 To 6
                            strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                            strSQL = strSQL & ") VALUES ("
                            strSQL = strSQL & "'" & strRecordID & "'"
                            strSQL = strSQL & ", '" & strIDs(5) & "'"
                            strSQL = strSQL & ", '" & strIDs(intZ1) & "'"
                            strSQL = strSQL & ", '" & strWhichTable & "'"
                            strSQL = strSQL & ");"
                            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                            m_strSQL = strSQL
                            ' m_shoUseDatabase is set to 2 before each of these writes; nothing
                            ' later in this method sets it back.
                            m_shoUseDatabase = 2
                            WriteMain()
                        Next
                        m_shoStatusBar = m_shoStatusBar + 1
                        If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
                        ProgressBar1.Value = m_shoStatusBar
                        ProgressBar1.Refresh()
                        Cursor.Current = Cursors.WaitCursor
                        Application.DoEvents()
                    Next
                End If
            End If
            ' Adds the marker in the main database after both queueing passes, so the letters are
            ' queued once per main database.
            m_strSQL = "ALTER TABLE DBChanges1 ADD COLUMN NonSchedLter20180408 Char(1);"
            WriteMain()
        End Try
        '
        m_shoStatusBar = m_shoStatusBar + 1
        If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
        ProgressBar1.Value = m_shoStatusBar
        ProgressBar1.Refresh()
        Cursor.Current = Cursors.WaitCursor
        Application.DoEvents()
        '
        'rebuild the non scheduled letters table with an autonumber key, once.
        Try
            ' Rebuild guard: when the marker is missing, the letters table is moved through the
            ' work database so it can be recreated with AutoNumber as a counter key.
            m_strSQL = "SELECT NonSchedLter20180512 FROM DBChanges1;"
            ReadMain5()
        Catch ex As Exception
            ' Empties the work database's copy first, so only rows copied in this run are brought
            ' back. m_ConnectionW is reopened when Closed or Broken, the same rule used for
            ' m_Connection4.
            strSQL = "DELETE FROM NonScheduledLetters WHERE Autonumber > 0;"
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = strSQL
            WriteDataW()
            'copy the letters to the work database
            m_strSQL = "SELECT NonScheduledLetters.* FROM NonScheduledLetters;"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            ' Reads all rows of the main table into m_recSelectN through the "N" selector; every
            ' column of the old layout is available to the copy loop.
            m_strWhichRead = "N"
            ReadDataMain()
            If m_recSelectN.Rows.Count > 0 Then
                For intY = 0 To m_recSelectN.Rows.Count - 1
                    strLetterName = Trim(m_recSelectN.Rows(intY)("LetterName").ToString)
                    strLetterPath = Trim(m_recSelectN.Rows(intY)("LetterPath").ToString)
                    blnCourtSheriff = False
                    myString = Trim(m_recSelectN.Rows(intY)("CourtSheriff").ToString)
                    ' Yes/no values come back as Boolean and turn into True or False text;
                    ' comparing the upper-cased text with TRUE rebuilds the flag and treats
                    ' anything else, including an empty value, as False.
                    If UCase(myString) = UCase("true") Then blnCourtSheriff = True
                    blnOtherAddress = False
                    myString = Trim(m_recSelectN.Rows(intY)("OtherAddress").ToString)
                    If UCase(myString) = UCase("true") Then blnOtherAddress = True
                    blnAccount = False
                    myString = Trim(m_recSelectN.Rows(intY)("Account").ToString)
                    If UCase(myString) = UCase("true") Then blnAccount = True
                    blnNone = False
                    myString = Trim(m_recSelectN.Rows(intY)("None").ToString)
                    If UCase(myString) = UCase("true") Then blnNone = True
                    blnGarnishees = False
                    myString = Trim(m_recSelectN.Rows(intY)("Garnishees").ToString)
                    If UCase(myString) = UCase("true") Then blnGarnishees = True
                    strOnlineID = Trim(m_recSelectN.Rows(intY)("OnlineID").ToString)
                    strRecordID = Trim(m_recSelectN.Rows(intY)("RecordID").ToString)
                    strRecordStamp = Trim(m_recSelectN.Rows(intY)("RecordStamp").ToString)
                    '
                    myString = strLetterName
                    ' Apostrophes in LetterName and LetterPath are doubled for the SQL literal,
                    ' the same rule as for court names: a path containing it's becomes it''s.
                    If InStr(myString, "'", CompareMethod.Binary) > 0 Then
                        strNewString = ""
                        For intZ = 1 To Len(myString)
                            strChar = Mid(myString, intZ, 1)
                            If strChar = "'" Then strNewString = strNewString & "'"
                            strNewString = strNewString & strChar
                        Next
                        strLetterName = strNewString
                    End If
                    myString = strLetterPath
                    If InStr(myString, "'", CompareMethod.Binary) > 0 Then
                        strNewString = ""
                        For intZ = 1 To Len(myString)
                            strChar = Mid(myString, intZ, 1)
                            If strChar = "'" Then strNewString = strNewString & "'"
                            strNewString = strNewString & strChar
                        Next
                        strLetterPath = strNewString
                    End If
                    ' A row with no RecordStamp gets the current UTC time as text, so the inserted
                    ' row always has a stamp.
                    If strRecordStamp = "" Then strRecordStamp = Now.ToUniversalTime
                    strSQL = "INSERT INTO NonScheduledLetters ("
                    strSQL = strSQL & "LetterName, LetterPath, CourtSheriff, OtherAddress,"
                    strSQL = strSQL & " Account, None, Garnishees, OnlineID, RecordID, RecordStamp)"
                    strSQL = strSQL & " VALUES ("
                    strSQL = strSQL & "'" & Trim(strLetterName) & "'"
                    strSQL = strSQL & ", '" & Trim(strLetterPath) & "'"
                    ' Booleans are concatenated without quotes and appear as True or False in the
                    ' SQL text, read by the database as yes/no values. AutoNumber is not in the
                    ' column list, so the target table supplies its own.
                    strSQL = strSQL & ", " & blnCourtSheriff
                    strSQL = strSQL & ", " & blnOtherAddress
                    strSQL = strSQL & ", " & blnAccount
                    strSQL = strSQL & ", " & blnNone
                    strSQL = strSQL & ", " & blnGarnishees
                    strSQL = strSQL & ", '" & strOnlineID & "'"
                    strSQL = strSQL & ", '" & strRecordID & "'"
                    strSQL = strSQL & ", '" & strRecordStamp & "'"
                    strSQL = strSQL & ");"
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strSQL
                    ' Writes to the work database; every row must be copied here before the DROP
                    ' below, since after the drop the letters exist only in the work copy.
                    WriteDataW()
                Next
            End If
            '
            m_strSQL = "DROP TABLE NonScheduledLetters;"
            ' Drops the main table and recreates it with AutoNumber as a counter primary key, then
            ' adds the other columns one at a time with the names the copy loops use.
            WriteMain()
            m_strSQL = "CREATE TABLE NonScheduledLetters (AutoNumber COUNTER CONSTRAINT"
            m_strSQL = m_strSQL & " AutoNumber PRIMARY KEY);"
            WriteMain()
            m_strSQL = "ALTER TABLE NonScheduledLetters ADD COLUMN LetterName char(60);"
            WriteMain()
            m_strSQL = "ALTER TABLE NonScheduledLetters ADD COLUMN LetterPath char(255);"
            WriteMain()
            m_strSQL = "ALTER TABLE NonScheduledLetters ADD COLUMN CourtSheriff yesno;"
            WriteMain()
            m_strSQL = "ALTER TABLE NonScheduledLetters ADD COLUMN OtherAddress yesno;"
            WriteMain()
            m_strSQL = "ALTER TABLE NonScheduledLetters ADD COLUMN Account yesno;"
            WriteMain()
            m_strSQL = "ALTER TABLE NonScheduledLetters ADD COLUMN None yesno;"
            WriteMain()
            m_strSQL = "ALTER TABLE NonScheduledLetters ADD COLUMN Garnishees yesno;"
            WriteMain()
            m_strSQL = "ALTER TABLE NonScheduledLetters ADD COLUMN OnlineID char(34);"
            WriteMain()
            m_strSQL = "ALTER TABLE NonScheduledLetters ADD COLUMN RecordID char(25);"
            WriteMain()
            m_strSQL = "ALTER TABLE NonScheduledLetters ADD COLUMN RecordStamp datetime;"
            WriteMain()
            '
            'copy the letters back from the work database
            m_strSQL = "SELECT NonScheduledLetters.* FROM NonScheduledLetters;"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strWhichRead = "N"
            ' Reads the saved rows back from the work database into m_recSelectN, replacing the
            ' rows read earlier, and inserts them into the new main table with the same escaping
            ' and defaults as the first copy.
            ReadDataW()
            If m_recSelectN.Rows.Count > 0 Then
                For intY = 0 To m_recSelectN.Rows.Count - 1
                    strLetterName = Trim(m_recSelectN.Rows(intY)("LetterName").ToString)
                    strLetterPath = Trim(m_recSelectN.Rows(intY)("LetterPath").ToString)
                    blnCourtSheriff = False
                    myString = Trim(m_recSelectN.Rows(intY)("CourtSheriff").ToString)
                    If UCase(myString) = UCase("true") Then blnCourtSheriff = True
                    blnOtherAddress = False
                    myString = Trim(m_recSelectN.Rows(intY)("OtherAddress").ToString)
                    If UCase(myString) = UCase("true") Then blnOtherAddress = True
                    blnAccount = False
                    myString = Trim(m_recSelectN.Rows(intY)("Account").ToString)
                    If UCase(myString) = UCase("true") Then blnAccount = True
                    blnNone = False
                    myString = Trim(m_recSelectN.Rows(intY)("None").ToString)
                    If UCase(myString) = UCase("true") Then blnNone = True
                    blnGarnishees = False
                    myString = Trim(m_recSelectN.Rows(intY)("Garnishees").ToString)
                    If UCase(myString) = UCase("true") Then blnGarnishees = True
                    strOnlineID = Trim(m_recSelectN.Rows(intY)("OnlineID").ToString)
                    strRecordID = Trim(m_recSelectN.Rows(intY)("RecordID").ToString)
                    strRecordStamp = Trim(m_recSelectN.Rows(intY)("RecordStamp").ToString)
                    '
                    myString = strLetterName
                    If InStr(myString, "'", CompareMethod.Binary) > 0 Then
                        strNewString = ""
                        For intZ = 1 To Len(myString)
                            strChar = Mid(myString, intZ, 1)
                            If strChar = "'" Then strNewString = strNewString & "'"
                            strNewString = strNewString & strChar
                        Next
                        strLetterName = strNewString
                    End If
                    myString = strLetterPath
                    If InStr(myString, "'", CompareMethod.Binary) > 0 Then
                        strNewString = ""
                        For intZ = 1 To Len(myString)
                            strChar = Mid(myString, intZ, 1)
                            If strChar = "'" Then strNewString = strNewString & "'"
                            strNewString = strNewString & strChar
                        Next
                        strLetterPath = strNewString
                    End If
                    If strRecordStamp = "" Then strRecordStamp = Now.ToUniversalTime
                    strSQL = "INSERT INTO NonScheduledLetters ("
                    strSQL = strSQL & "LetterName, LetterPath, CourtSheriff, OtherAddress,"
                    strSQL = strSQL & " Account, None, Garnishees, OnlineID, RecordID, RecordStamp)"
                    strSQL = strSQL & " VALUES ("
                    strSQL = strSQL & "'" & Trim(strLetterName) & "'"
                    strSQL = strSQL & ", '" & Trim(strLetterPath) & "'"
                    strSQL = strSQL & ", " & blnCourtSheriff
                    strSQL = strSQL & ", " & blnOtherAddress
                    strSQL = strSQL & ", " & blnAccount
                    strSQL = strSQL & ", " & blnNone
                    strSQL = strSQL & ", " & blnGarnishees
                    strSQL = strSQL & ", '" & strOnlineID & "'"
                    strSQL = strSQL & ", '" & strRecordID & "'"
                    strSQL = strSQL & ", '" & strRecordStamp & "'"
                    strSQL = strSQL & ");"
                    m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = strSQL
                    WriteMain()
                Next
            End If
            ' The marker is added only after both copies, so if any step of the rebuild throws,
            ' the marker stays absent and the rebuild starts again on the next run with clearing
            ' the work copy.
            m_strSQL = "ALTER TABLE DBChanges1 ADD COLUMN NonSchedLter20180512 Char(1);"
            WriteMain()
        End Try
        '
        intFields = 1
        Do Until intFields > 2
            Try
                ' DranoRenRI2 gets the same two-loop setup as PrintHistory: it is created without
                ' AutoNumber, then the next loop's probe fails on AutoNumber and adds it as the
                ' counter primary key. Its probes go through ReadMain7 and ReadHistory7.
                m_strSQL = "SELECT AutoNumber FROM DranoRenRI2;"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then ReadMain7()
                If intFields = 2 Or intFields = 4 Then ReadHistory7()
            Catch ex As Exception
                m_strSQL = "CREATE TABLE DranoRenRI2 (RecordID Char(25)"
                m_strSQL = m_strSQL & ", Tagged char(50)"
                m_strSQL = m_strSQL & ", OnlineID char(34)"
                m_strSQL = m_strSQL & ", WhoFor char(34)"
                m_strSQL = m_strSQL & ", TagTime DateTime"
                m_strSQL = m_strSQL & ", RealTime DateTime"
                m_strSQL = m_strSQL & ", RecordStamp DateTime"
                m_strSQL = m_strSQL & ", WhichTable char(35)"
                m_strSQL = m_strSQL & ");"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then WriteMain()
                If intFields = 2 Or intFields = 4 Then WriteHistory()
            End Try
            '
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
            '
            intFields = intFields + 1
        Loop
        intFields = 1
        Do Until intFields > 2
            Try
                m_strSQL = "SELECT AutoNumber FROM DranoRenRI2;"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then ReadMain7()
                If intFields = 2 Or intFields = 4 Then ReadHistory7()
            Catch ex As Exception
                m_strSQL = "ALTER TABLE DranoRenRI2 ADD COLUMN AutoNumber COUNTER CONSTRAINT"
                m_strSQL = m_strSQL & " AutoNumber PRIMARY KEY;"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then WriteMain()
                If intFields = 2 Or intFields = 4 Then WriteHistory()
            End Try
            '
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
            '
            intFields = intFields + 1
        Loop
        '
        intFields = 1
        Do Until intFields > 2
            Try
                ' ReviewsRemarks holds a memo Remarks plus ten numbered groups of ReviewDate,
                ' ReviewDescription, PTPAmount and ReviewAssigned; dates and amounts are stored as
                ' char(10) text. Like the other new tables, it is created without AutoNumber,
                ' which the next loop adds.
                m_strSQL = "SELECT AutoNumber FROM ReviewsRemarks;"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then ReadMain7()
                If intFields = 2 Or intFields = 4 Then ReadHistory7()
            Catch ex As Exception
                m_strSQL = "CREATE TABLE ReviewsRemarks (RecordID Char(25)"
                m_strSQL = m_strSQL & ", AccountNumber char(30)"
                m_strSQL = m_strSQL & ", OnlineID char(34)"
                m_strSQL = m_strSQL & ", RecordStamp DateTime"
                m_strSQL = m_strSQL & ", Remarks memo"
                m_strSQL = m_strSQL & ", ReviewDate1 char(10)"
                m_strSQL = m_strSQL & ", ReviewDate2 char(10)"
                m_strSQL = m_strSQL & ", ReviewDate3 char(10)"
                m_strSQL = m_strSQL & ", ReviewDate4 char(10)"
                m_strSQL = m_strSQL & ", ReviewDate5 char(10)"
                m_strSQL = m_strSQL & ", ReviewDate6 char(10)"
                m_strSQL = m_strSQL & ", ReviewDate7 char(10)"
                m_strSQL = m_strSQL & ", ReviewDate8 char(10)"
                m_strSQL = m_strSQL & ", ReviewDate9 char(10)"
                m_strSQL = m_strSQL & ", ReviewDate10 char(10)"
                m_strSQL = m_strSQL & ", ReviewDescription1 memo"
                m_strSQL = m_strSQL & ", ReviewDescription2 memo"
                m_strSQL = m_strSQL & ", ReviewDescription3 memo"
                m_strSQL = m_strSQL & ", ReviewDescription4 memo"
                m_strSQL = m_strSQL & ", ReviewDescription5 memo"
                m_strSQL = m_strSQL & ", ReviewDescription6 memo"
                m_strSQL = m_strSQL & ", ReviewDescription7 memo"
                m_strSQL = m_strSQL & ", ReviewDescription8 memo"
                m_strSQL = m_strSQL & ", ReviewDescription9 memo"
                m_strSQL = m_strSQL & ", ReviewDescription10 memo"
                m_strSQL = m_strSQL & ", PTPAmount1 char(10)"
                m_strSQL = m_strSQL & ", PTPAmount2 char(10)"
                m_strSQL = m_strSQL & ", PTPAmount3 char(10)"
                m_strSQL = m_strSQL & ", PTPAmount4 char(10)"
                m_strSQL = m_strSQL & ", PTPAmount5 char(10)"
                m_strSQL = m_strSQL & ", PTPAmount6 char(10)"
                m_strSQL = m_strSQL & ", PTPAmount7 char(10)"
                m_strSQL = m_strSQL & ", PTPAmount8 char(10)"
                m_strSQL = m_strSQL & ", PTPAmount9 char(10)"
                m_strSQL = m_strSQL & ", PTPAmount10 char(10)"
                m_strSQL = m_strSQL & ", ReviewAssigned1 char(15)"
                m_strSQL = m_strSQL & ", ReviewAssigned2 char(15)"
                m_strSQL = m_strSQL & ", ReviewAssigned3 char(15)"
                m_strSQL = m_strSQL & ", ReviewAssigned4 char(15)"
                m_strSQL = m_strSQL & ", ReviewAssigned5 char(15)"
                m_strSQL = m_strSQL & ", ReviewAssigned6 char(15)"
                m_strSQL = m_strSQL & ", ReviewAssigned7 char(15)"
                m_strSQL = m_strSQL & ", ReviewAssigned8 char(15)"
                m_strSQL = m_strSQL & ", ReviewAssigned9 char(15)"
                m_strSQL = m_strSQL & ", ReviewAssigned10 char(15)"
                m_strSQL = m_strSQL & ");"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then WriteMain()
                If intFields = 2 Or intFields = 4 Then WriteHistory()
            End Try
            '
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
            '
            intFields = intFields + 1
        Loop
        '
        intFields = 1
        Do Until intFields > 2
            Try
                m_strSQL = "SELECT AutoNumber FROM ReviewsRemarks;"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then ReadMain7()
                If intFields = 2 Or intFields = 4 Then ReadHistory7()
            Catch ex As Exception
                m_strSQL = "ALTER TABLE ReviewsRemarks ADD COLUMN AutoNumber COUNTER CONSTRAINT"
                m_strSQL = m_strSQL & " AutoNumber PRIMARY KEY;"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then WriteMain()
                If intFields = 2 Or intFields = 4 Then WriteHistory()
            End Try
            '
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
            '
            intFields = intFields + 1
        Loop
        '
        intFields = 1
        Do Until intFields > 2
            Try
                m_strSQL = "SELECT AutoNumber FROM DranoRenRIH;"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then ReadMain7()
                If intFields = 2 Or intFields = 4 Then ReadHistory7()
            Catch ex As Exception
                ' DranoRenRIH has the same layout as DranoRenRI2 and gets its counter key in the next
                ' loop.
                m_strSQL = "CREATE TABLE DranoRenRIH (RecordID Char(25)"
                m_strSQL = m_strSQL & ", Tagged char(50)"
                m_strSQL = m_strSQL & ", OnlineID char(34)"
                m_strSQL = m_strSQL & ", WhoFor char(34)"
                m_strSQL = m_strSQL & ", TagTime DateTime"
                m_strSQL = m_strSQL & ", RealTime DateTime"
                m_strSQL = m_strSQL & ", RecordStamp DateTime"
                m_strSQL = m_strSQL & ", WhichTable char(35)"
                m_strSQL = m_strSQL & ");"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then WriteMain()
                If intFields = 2 Or intFields = 4 Then WriteHistory()
            End Try
            '
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
            '
            intFields = intFields + 1
        Loop
        intFields = 1
        Do Until intFields > 2
            Try
                ' Adds the counter key to DranoRenIH only when the probe fails, which on a fresh
                ' database happens right after the CREATE in the previous loop.
                m_strSQL = "SELECT AutoNumber FROM DranoRenRIH;"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then ReadMain7()
                If intFields = 2 Or intFields = 4 Then ReadHistory7()
            Catch ex As Exception
                m_strSQL = "ALTER TABLE DranoRenRIH ADD COLUMN AutoNumber COUNTER CONSTRAINT"
                m_strSQL = m_strSQL & " AutoNumber PRIMARY KEY;"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then WriteMain()
                If intFields = 2 Or intFields = 4 Then WriteHistory()
            End Try
            '
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
            '
            intFields = intFields + 1
        Loop
        '
        intFields = 1
        Do Until intFields > 2
            Try
                ' Adds GarnNotes as a memo column to the unsuffixed Garnishments table in the main
                ' and history databases.
                m_strSQL = "SELECT GarnNotes FROM Garnishments" & strTableNames(intFields) & ";"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then ReadMain8()
                If intFields = 2 Or intFields = 4 Then ReadHistory8()
            Catch ex As Exception
                m_strSQL = "ALTER TABLE Garnishments" & strTableNames(intFields) & " ADD COLUMN GarnNotes memo;"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then WriteMain()
                If intFields = 2 Or intFields = 4 Then WriteHistory()
            End Try
            '
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
            '
            intFields = intFields + 1
        Loop
        Try
            ' Drops RowExists from three tables in the main database only, each in its own Try
            ' with the select-then-drop order, so a table without the column is skipped without
            ' stopping the next.
            m_strSQL = "SELECT RowExists FROM MonthlyDetailTable;"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            ReadMain8()
            m_strSQL = "ALTER TABLE MonthlyDetailTable DROP COLUMN RowExists;"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            WriteMain()
        Catch ex As Exception
        End Try
        '
        m_shoStatusBar = m_shoStatusBar + 1
        If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
        ProgressBar1.Value = m_shoStatusBar
        ProgressBar1.Refresh()
        Cursor.Current = Cursors.WaitCursor
        Application.DoEvents()
        Try
            m_strSQL = "SELECT RowExists FROM MonthlyStatementsTable;"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            ReadMain8()
            m_strSQL = "ALTER TABLE MonthlyStatementsTable DROP COLUMN RowExists;"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            WriteMain()
        Catch ex As Exception
        End Try
        '
        m_shoStatusBar = m_shoStatusBar + 1
        If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
        ProgressBar1.Value = m_shoStatusBar
        ProgressBar1.Refresh()
        Cursor.Current = Cursors.WaitCursor
        Application.DoEvents()
        Try
            m_strSQL = "SELECT RowExists FROM CompanyInfo;"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            ReadMain8()
            m_strSQL = "ALTER TABLE CompanyInfo DROP COLUMN RowExists;"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            WriteMain()
        Catch ex As Exception
        End Try
        '
        m_shoStatusBar = m_shoStatusBar + 1
        If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
        ProgressBar1.Value = m_shoStatusBar
        ProgressBar1.Refresh()
        Cursor.Current = Cursors.WaitCursor
        Application.DoEvents()
        Try
            ' Drops the DebtorExams and DranoRenSingle tables when a probe of their AutoNumber
            ' column succeeds; if the table is already gone or lacks that column, the empty Catch
            ' lets the method move on.
            m_strSQL = "SELECT AutoNumber FROM DebtorExams;"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            ReadMain8()
            m_strSQL = "DROP TABLE DebtorExams;"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            WriteMain()
        Catch ex As Exception
        End Try
        '
        m_shoStatusBar = m_shoStatusBar + 1
        If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
        ProgressBar1.Value = m_shoStatusBar
        ProgressBar1.Refresh()
        Cursor.Current = Cursors.WaitCursor
        Application.DoEvents()
        Try
            m_strSQL = "SELECT AutoNumber FROM DranoRenSingle;"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            ReadMain8()
            m_strSQL = "DROP TABLE DranoRenSingle;"
            m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
            WriteMain()
        Catch ex As Exception
        End Try
        '
        m_shoStatusBar = m_shoStatusBar + 1
        If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
        ProgressBar1.Value = m_shoStatusBar
        ProgressBar1.Refresh()
        Cursor.Current = Cursors.WaitCursor
        Application.DoEvents()
        '
        '
        intFields = 1
        Do Until intFields > 2
            Try
                ' Adds RecordID char(25) to CompanyInfo in both databases as the last step;
                ' existing rows get no RecordID value here.
                m_strSQL = "SELECT RecordID FROM CompanyInfo" & strTableNames(intFields) & ";"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then ReadMain8()
                If intFields = 2 Or intFields = 4 Then ReadHistory8()
            Catch ex As Exception
                m_strSQL = "ALTER TABLE CompanyInfo" & strTableNames(intFields) & " ADD COLUMN RecordID char(25);"
                m_strErrorLine = New StackTrace(New StackFrame(True)).GetFrame(0).GetFileLineNumber
                If intFields = 1 Or intFields = 3 Then WriteMain()
                If intFields = 2 Or intFields = 4 Then WriteHistory()
            End Try
            '
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
            '
            intFields = intFields + 1
        Loop
    End Sub
End Class
