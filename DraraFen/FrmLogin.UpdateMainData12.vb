' Upgrades and tidies the program's databases in one long pass. It adds missing columns, applies
' one-time migrations, deletes blank and duplicate rows, seeds default company and preference
' rows, and finally runs duplicate checks. Each statement is placed in the shared m_strSQL before
' a helper such as ReadMain3, WriteMain, WriteHistory or WriteOnline runs it, and m_strWhichRead
' and m_shoUseDatabase are set before ReadOnline and WriteOnline. A column counts as present when
' selecting it raises no exception. One-time steps are gated the same way by marker columns on
' DBChanges1, most of them added after their step. Between steps the shared counter m_shoStatusBar
' advances and the message loop is pumped.
Imports Microsoft.Office.Interop
Imports System.Data.OleDb
Partial Public Class FrmLogin
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Takes no parameters and works from shared fields: p_strCompanyID names the company whose
    ''' rows are seeded and deduplicated, p_strOnlineID(1..5) lists the online IDs whose CompanyInfo
    ''' rows are repaired, and p_shoBrisanixSeeLine turns on the line-number display. The steps run
    ''' in a fixed order with schema work first, because the later preference inserts and the
    ''' blank-RecordID deletes name the RecordID column that the first loop adds.
    ''' </summary>
    Private Sub UpdateMainData12()

        Dim strTemp1, strTemp2, strTemp3 As String
        strTemp1 = ""
        strTemp2 = ""
        ' Stays 0 unless duplicate CompanyInfo rows for p_strCompanyID are found locally; it is
        ' set to 1 in that case and later gates the CompanyInfo cleanup in the W and M databases.
        Dim shoZero As Short
        Dim X As Long
        Dim shoLoop As Short
        Dim J As Long
        Dim shoArrayHeaders(8) As String
        ' Holds up to eight CompanyInfo values, escaped for SQL, that are copied to the online
        ' database. Slot 8 is reused afterwards to carry each preference row's RecordID.
        Dim shoArrayDebtors(10) As String
        Dim strWhichTable As String
        Dim shoArrayDebtorsH(6) As String
        Dim shoArrayDebtorsHD1(3) As String
        Dim strRecordID As String
        Dim shoStart As Short = 0
        ' Suffix table for the probe loops. Slots 1 and 2 hold empty strings and slots 3 and 4
        ' hold H.
        Dim shoArrayTables(20) As String
        ' Sized 125 but reused as a scratch list three times: ten names first, then 27, then a
        ' single table name inside the RecordStamp migration.
        Dim recSelect6(125) As String
        Dim A, strWhichTableName As String

        ' Only slots 1 and 2 are read, by the For shoStart = 1 To 2 loops, and both are empty.
        ' Each pass therefore builds the bare table name: pass 1 goes to the main-database helpers
        ' and pass 2 to the history ones.
        shoArrayTables(1) = ""
        shoArrayTables(2) = ""
        shoArrayTables(3) = "H"
        shoArrayTables(4) = "H"

        ' These ten names are probed for a RecordID column. The first seven are also purged of
        ' rows lacking a RecordID further down.
        recSelect6(1) = "PreferencesCollections"
        recSelect6(2) = "PreferencesJudgments"
        recSelect6(3) = "PreferencesOther"
        recSelect6(4) = "PreferencesSearches"
        recSelect6(5) = "PreferencesSolicitations"
        recSelect6(6) = "DefinedLabels"
        recSelect6(7) = "NeedEnvelopes"
        recSelect6(8) = "DebtPools"
        recSelect6(9) = "LetterHeaders"
        recSelect6(10) = "Score"

        ' Twenty probes in all: each of the ten tables is checked once through the main helpers
        ' and once through the history helpers.
        For J = 1 To 10
            For shoStart = 1 To 2
                Try
                    ' Selecting the column is the existence test. If ReadMain8 or ReadHistory8
                    ' raises an exception, the Catch treats the column as missing and adds it as
                    ' char(25). The rows read are not used here.
                    m_strSQL = "SELECT RecordID FROM " _
                    & recSelect6(J) & shoArrayTables(shoStart) & ";"
                    ' Records the source line number of the statement about to run in the shared
                    ' m_strErrorLine. Statements issued without this step leave the previous
                    ' number in place.
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    If shoStart = 1 Or shoStart = 3 Then ReadMain8()
                    If shoStart = 2 Or shoStart = 4 Then ReadHistory8()
                Catch ex As Exception
                    ' Runs only when the probe raised. The same shoStart routing sends the ALTER
                    ' to WriteMain or WriteHistory, so the column is added in the database whose
                    ' probe failed.
                    m_strSQL = "ALTER TABLE " _
                    & recSelect6(J) & shoArrayTables(shoStart) & " ADD COLUMN RecordID char(25);"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    If shoStart = 1 Or shoStart = 3 Then WriteMain()
                    If shoStart = 2 Or shoStart = 4 Then WriteHistory()
                End Try
                ' Advances the shared progress counter and wraps it so it never passes
                ' m_shoBarMax. For example, with m_shoBarMax at 100, a counter of 100 becomes 101,
                ' exceeds the maximum and is reset to 0 before being assigned to
                ' ProgressBar1.Value.
                m_shoStatusBar = m_shoStatusBar + 1
                If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
                ProgressBar1.Value = m_shoStatusBar
                ProgressBar1.Refresh()
                ' WaitCursor is reasserted and DoEvents pumps pending window messages at every
                ' step, so the bar repaints and the form keeps responding during the long run.
                Cursor.Current = Cursors.WaitCursor
                Application.DoEvents()
            Next shoStart
        Next J

        ' Purges rows with a blank or null RecordID from the first seven names only. DebtPools,
        ' LetterHeaders and Score from that list are left alone.
        For J = 1 To 7
            ' Any exception from a delete is swallowed, so one failing table does not stop the
            ' remaining ones.
            Try
                strWhichTable = "DELETE FROM " & recSelect6(J)
                strWhichTable = strWhichTable & " WHERE (RecordID = '' OR RecordID IS NULL);"
                m_strSQL = strWhichTable
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                ' shoStart is not reset before this loop. The finished For shoStart = 1 To 2 loop
                ' leaves it at 3, so each delete here goes through WriteMain and none goes through
                ' WriteHistory.
                If shoStart = 1 Or shoStart = 3 Then WriteMain()
                If shoStart = 2 Or shoStart = 4 Then WriteHistory()
            Catch ex As Exception
            End Try
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
        Next J

        ' The list is overwritten with 27 tables that each get a NeedDelete YesNo column. Score
        ' appears in both this list and the RecordID list.
        recSelect6(1) = "CreditorsPaid"
        recSelect6(2) = "OtherCreditors"
        recSelect6(3) = "Motions"
        recSelect6(4) = "Name4Court"
        recSelect6(5) = "MotionTypes"
        recSelect6(6) = "POELocates"
        recSelect6(7) = "Waterfall"
        recSelect6(8) = "SearchDates"
        recSelect6(9) = "NonScheduledLetters"
        recSelect6(10) = "ChecksIssued"
        recSelect6(11) = "Payment2"
        recSelect6(12) = "DebtorLetters"
        recSelect6(13) = "LetterTable"
        recSelect6(14) = "DebtorIndex"
        recSelect6(15) = "AttachedDocuments"
        recSelect6(16) = "Creditors"
        recSelect6(17) = "Debtors"
        recSelect6(18) = "Score"
        recSelect6(19) = "DebtorsOther"
        recSelect6(20) = "Courts_Sheriffs"
        recSelect6(21) = "Garnishees"
        recSelect6(22) = "Garnishments"
        recSelect6(23) = "OtherAddresses"
        recSelect6(24) = "DefinedFields"
        recSelect6(25) = "Expenses"
        recSelect6(26) = "Judgment"
        recSelect6(27) = "Payment1"

        For J = 1 To 27
            For shoStart = 1 To 2
                Try
                    ' Same probe-then-add pattern as the RecordID pass, but through ReadMain5 and
                    ' ReadHistory5. That gives 54 probes for 27 tables.
                    m_strSQL = "SELECT NeedDelete FROM " _
                    & recSelect6(J) & shoArrayTables(shoStart) & ";"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    If shoStart = 1 Or shoStart = 3 Then ReadMain5()
                    If shoStart = 2 Or shoStart = 4 Then ReadHistory5()
                Catch ex As Exception
                    m_strSQL = "ALTER TABLE " _
                    & recSelect6(J) & shoArrayTables(shoStart) & " ADD COLUMN NeedDelete YesNo;"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    If shoStart = 1 Or shoStart = 3 Then WriteMain()
                    If shoStart = 2 Or shoStart = 4 Then WriteHistory()
                End Try
                m_shoStatusBar = m_shoStatusBar + 1
                If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
                ProgressBar1.Value = m_shoStatusBar
                ProgressBar1.Refresh()
                Cursor.Current = Cursors.WaitCursor
                Application.DoEvents()
            Next shoStart
        Next J

        ' Single-table probes follow, each run against both the main and the history database:
        ' PrivateCompanyID on NonScheduledLetters, then four columns on AttachedDocuments.
        For shoStart = 1 To 2
            Try
                m_strSQL = "SELECT PrivateCompanyID FROM NonScheduledLetters" _
                & shoArrayTables(shoStart) & ";"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                If shoStart = 1 Or shoStart = 3 Then ReadMain5()
                If shoStart = 2 Or shoStart = 4 Then ReadHistory5()
            Catch ex As Exception
                m_strSQL = "ALTER TABLE NonScheduledLetters" _
                & shoArrayTables(shoStart) & " ADD COLUMN PrivateCompanyID char(34);"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                If shoStart = 1 Or shoStart = 3 Then WriteMain()
                If shoStart = 2 Or shoStart = 4 Then WriteHistory()
            End Try
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
        Next shoStart

        For shoStart = 1 To 2
            Try
                m_strSQL = "SELECT OJCDoc FROM AttachedDocuments" _
                & shoArrayTables(shoStart) & ";"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                If shoStart = 1 Or shoStart = 3 Then ReadMain5()
                If shoStart = 2 Or shoStart = 4 Then ReadHistory5()
            Catch ex As Exception
                m_strSQL = "ALTER TABLE AttachedDocuments" _
                & shoArrayTables(shoStart) & " ADD COLUMN OJCDoc YesNo;"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                If shoStart = 1 Or shoStart = 3 Then WriteMain()
                If shoStart = 2 Or shoStart = 4 Then WriteHistory()
            End Try
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
        Next shoStart

        ' Each AttachedDocuments column has its own probe. A table that already has some of the
        ' four columns therefore receives only those whose SELECT fails.
        For shoStart = 1 To 2
            Try
                m_strSQL = "SELECT OJCIDNumber FROM AttachedDocuments" _
                & shoArrayTables(shoStart) & ";"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                If shoStart = 1 Or shoStart = 3 Then ReadMain5()
                If shoStart = 2 Or shoStart = 4 Then ReadHistory5()
            Catch ex As Exception
                m_strSQL = "ALTER TABLE AttachedDocuments" _
                & shoArrayTables(shoStart) & " ADD COLUMN OJCIDNumber char(34);"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                If shoStart = 1 Or shoStart = 3 Then WriteMain()
                If shoStart = 2 Or shoStart = 4 Then WriteHistory()
            End Try
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
        Next shoStart

        For shoStart = 1 To 2
            Try
                m_strSQL = "SELECT JDDoc FROM AttachedDocuments" _
                & shoArrayTables(shoStart) & ";"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                If shoStart = 1 Or shoStart = 3 Then ReadMain5()
                If shoStart = 2 Or shoStart = 4 Then ReadHistory5()
            Catch ex As Exception
                m_strSQL = "ALTER TABLE AttachedDocuments" _
                & shoArrayTables(shoStart) & " ADD COLUMN JDDoc YesNo;"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                If shoStart = 1 Or shoStart = 3 Then WriteMain()
                If shoStart = 2 Or shoStart = 4 Then WriteHistory()
            End Try
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
        Next shoStart

        For shoStart = 1 To 2
            Try
                m_strSQL = "SELECT JDIDNumber FROM AttachedDocuments" _
                & shoArrayTables(shoStart) & ";"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                If shoStart = 1 Or shoStart = 3 Then ReadMain5()
                If shoStart = 2 Or shoStart = 4 Then ReadHistory5()
            Catch ex As Exception
                m_strSQL = "ALTER TABLE AttachedDocuments" _
                & shoArrayTables(shoStart) & " ADD COLUMN JDIDNumber char(34);"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                If shoStart = 1 Or shoStart = 3 Then WriteMain()
                If shoStart = 2 Or shoStart = 4 Then WriteHistory()
            End Try
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
        Next shoStart

        ' One-time migrations start here. Each one selects a marker column from DBChanges1 through
        ' ReadMain9, and only when that raises does it apply its change and add the marker, so
        ' later runs skip it.
        Try
            m_strSQL = "SELECT Payment120200210 FROM DBChanges1;"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            ReadMain9()
        Catch ex As Exception
            ' Widens Payment1.PerDiem to char(15). These two statements do not update
            ' m_strErrorLine, so it keeps the value set for the marker probe.
            m_strSQL = "ALTER TABLE Payment1 ALTER COLUMN PerDiem char(15);"
            WriteMain()
            ' The marker comes after the change. If WriteMain raises on the change, control leaves
            ' before the marker is written.
            m_strSQL = "ALTER TABLE DBChanges1 ADD COLUMN Payment120200210 char(1);"
            WriteMain()
        End Try

        Try
            m_strSQL = "SELECT RecordStamp20200216 FROM DBChanges1;"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            ReadMain9()
        Catch ex As Exception
            ' Table names come from RPTablesLocal through the W connection, which is reopened
            ' first when it is closed or broken. m_strWhichRead is set to W before ReadDataW, and
            ' the rows are then taken from m_recSelectW.
            A = "SELECT TableName FROM RPTablesLocal;"
            If m_ConnectionW.State = ConnectionState.Closed _
            Or m_ConnectionW.State = ConnectionState.Broken _
            Then GetConnectionW()
            m_strSQL = A
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strWhichRead = "W"
            ReadDataW()
            If m_recSelectW.Rows.Count > 0 Then
                For X = 0 To m_recSelectW.Rows.Count - 1
                    m_shoStatusBar = m_shoStatusBar + 1
                    If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
                    ProgressBar1.Value = m_shoStatusBar
                    ProgressBar1.Refresh()
                    Cursor.Current = Cursors.WaitCursor
                    Application.DoEvents()
                    ' recSelect6(1) holds the current name with its padding trimmed. Both sides
                    ' are upper-cased, so dbchanges1 or DBCHANGES also match and are skipped.
                    recSelect6(1) = Trim(m_recSelectW.Rows(X)("TableName").ToString)
                    If UCase(recSelect6(1)) <> UCase("DBChanges1") _
                    And UCase(recSelect6(1)) <> UCase("DBChanges") _
                    Then
                        ' Each other listed table has RecordStamp widened to char(22). The ALTER
                        ' goes through WriteMain even though the names were read over the W
                        ' connection.
                        m_strSQL = "ALTER TABLE " & recSelect6(1) _
                        & " ALTER COLUMN RecordStamp char(22);"
                        WriteMain()
                    End If
                Next X
            End If

            ' The marker is written after the loop over the listed tables, including when
            ' RPTablesLocal returned no rows.
            m_strSQL = "ALTER TABLE DBChanges1 ADD COLUMN RecordStamp20200216 char(1);"
            WriteMain()

        End Try

        Try
            m_strSQL = "SELECT Users20200312 FROM DBChanges1;"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            ReadMain9()
        Catch ex As Exception
            ' Nine YesNo columns, SkipC1 to SkipC9, are added to Users one statement at a time,
            ' followed by the marker.
            m_strSQL = "ALTER TABLE Users"
            m_strSQL = m_strSQL & " ADD COLUMN SkipC1 yesno;"
            WriteMain()
            m_strSQL = "ALTER TABLE Users"
            m_strSQL = m_strSQL & " ADD COLUMN SkipC2 yesno;"
            WriteMain()
            m_strSQL = "ALTER TABLE Users"
            m_strSQL = m_strSQL & " ADD COLUMN SkipC3 yesno;"
            WriteMain()
            m_strSQL = "ALTER TABLE Users"
            m_strSQL = m_strSQL & " ADD COLUMN SkipC4 yesno;"
            WriteMain()
            m_strSQL = "ALTER TABLE Users"
            m_strSQL = m_strSQL & " ADD COLUMN SkipC5 yesno;"
            WriteMain()
            m_strSQL = "ALTER TABLE Users"
            m_strSQL = m_strSQL & " ADD COLUMN SkipC6 yesno;"
            WriteMain()
            m_strSQL = "ALTER TABLE Users"
            m_strSQL = m_strSQL & " ADD COLUMN SkipC7 yesno;"
            WriteMain()
            m_strSQL = "ALTER TABLE Users"
            m_strSQL = m_strSQL & " ADD COLUMN SkipC8 yesno;"
            WriteMain()
            m_strSQL = "ALTER TABLE Users"
            m_strSQL = m_strSQL & " ADD COLUMN SkipC9 yesno;"
            WriteMain()
            m_strSQL = "ALTER TABLE DBChanges1 ADD COLUMN Users20200312 char(1);"
            WriteMain()

        End Try

        Try
            m_strSQL = "SELECT DranoRenRI20200410 FROM DBChanges1;"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            ReadMain9()
        Catch ex As Exception
            ' RecordID is widened to Char(30) in DranoRenRI, DranoRenRI2 and DranoRenRIH under a single
            ' marker.
            m_strSQL = "ALTER TABLE DranoRenRI"
            m_strSQL = m_strSQL & " ALTER COLUMN RecordID Char(30);"
            WriteMain()
            m_strSQL = "ALTER TABLE DranoRenRI2"
            m_strSQL = m_strSQL & " ALTER COLUMN RecordID Char(30);"
            WriteMain()
            m_strSQL = "ALTER TABLE DranoRenRIH"
            m_strSQL = m_strSQL & " ALTER COLUMN RecordID Char(30);"
            WriteMain()
            m_strSQL = "ALTER TABLE DBChanges1 ADD COLUMN DranoRenRI20200410 char(1);"
            WriteMain()

        End Try

        ' Runs on every call, not behind a marker. The company's RPSUsers row is flagged with
        ' creditorsnewstructure = 'True' through WriteDataRPS.
        A = "UPDATE RPSUsers"
        A = A & " Set creditorsnewstructure = 'True'"
        A = A & " WHERE CompanyID = '" & p_strCompanyID & "';"
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strSQL = A
        WriteDataRPS()
        ' Stamps every PrintHistory row with the current UTC time. The next statement then deletes
        ' rows whose stamp is later than their DeleteDate, so the order matters: the delete
        ' compares against the value just written.
        m_strSQL = "UPDATE PrintHistory SET TodayDate = '" & Now.ToUniversalTime & "';"
        WriteMain()
        m_strSQL = "DELETE FROM PrintHistory WHERE TodayDate > DeleteDate;"
        WriteMain()

        ' Six table names, each ending in H. The second delete in the loop below strips that
        ' letter to get the matching base name.
        shoArrayDebtorsH(1) = "CreditorsH"
        shoArrayDebtorsH(2) = "DebtorsH"
        shoArrayDebtorsH(3) = "DefinedFieldsH"
        shoArrayDebtorsH(4) = "ExpensesH"
        shoArrayDebtorsH(5) = "JudgmentH"
        shoArrayDebtorsH(6) = "Payment1H"
        For X = 1 To 6
            ' Deletes every row with an Autonumber above zero from the H table in the main
            ' database.
            A = "DELETE FROM " & shoArrayDebtorsH(X) & " WHERE Autonumber > 0;"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = A
            WriteMain()
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
            ' Left with Len - 1 drops the trailing letter, so Payment1H becomes Payment1. That
            ' table is then emptied the same way in the history database through WriteHistory.
            A = "DELETE FROM " & Strings.Left(shoArrayDebtorsH(X), _
            Len(shoArrayDebtorsH(X)) - 1) & " WHERE Autonumber > 0;"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = A
            WriteHistory()
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
        Next X

        For X = 1 To 6
            ' Also targets the main database's H tables: rows with a blank or null WhoFor are
            ' removed. After the wipe above, only rows that the Autonumber > 0 test did not match
            ' can still be reached.
            A = "DELETE FROM " & shoArrayDebtorsH(X) & " WHERE WhoFor = '' OR WhoFor is NULL;"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = A
            WriteMain()
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
        Next X

        ' Parallel arrays: shoArrayDebtorsH10(X) names the table and shoArrayDebtorsH11(X) names
        ' the key column whose empty value marks a row for deletion. That column is IDNumber for
        ' the first two tables and AccountNumber for the other four.
        Dim shoArrayDebtorsH10(6) As String
        Dim shoArrayDebtorsH11(6) As String
        shoArrayDebtorsH10(1) = "CreditorsH"
        shoArrayDebtorsH10(2) = "DebtorsH"
        shoArrayDebtorsH10(3) = "DefinedFieldsH"
        shoArrayDebtorsH10(4) = "ExpensesH"
        shoArrayDebtorsH10(5) = "JudgmentH"
        shoArrayDebtorsH10(6) = "Payment1H"
        shoArrayDebtorsH11(1) = "IDNumber"
        shoArrayDebtorsH11(2) = "IDNumber"
        shoArrayDebtorsH11(3) = "AccountNumber"
        shoArrayDebtorsH11(4) = "AccountNumber"
        shoArrayDebtorsH11(5) = "AccountNumber"
        shoArrayDebtorsH11(6) = "AccountNumber"
        For X = 1 To 6
            m_strSQL = "DELETE FROM " & shoArrayDebtorsH10(X) & " WHERE " _
            & shoArrayDebtorsH11(X) & " = '';"
            ' These statements run on m_command directly instead of through WriteMain, after
            ' m_Connection is reopened if closed or broken. No Try surrounds them, so an exception
            ' here ends the method.
            If m_Connection.State = ConnectionState.Closed _
            Or m_Connection.State = ConnectionState.Broken _
            Then GetConnection()
            m_command.CommandText = m_strSQL
            m_command.ExecuteNonQuery()
            ' Blanks SyncID on every remaining row of the table; there is no WHERE clause.
            m_strSQL = "UPDATE " & shoArrayDebtorsH10(X) & " SET SyncID = '';"
            If m_Connection.State = ConnectionState.Closed _
            Or m_Connection.State = ConnectionState.Broken _
            Then GetConnection()
            m_command.CommandText = m_strSQL
            m_command.ExecuteNonQuery()
        Next X

        ' When p_shoBrisanixSeeLine is 1, the label shows the source line number of this step.
        ' GetFileLineNumber returns 0 when no debug symbols are available.
        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "This can take a while. Please be patient ... " _
            & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            Application.DoEvents()
        End If
        ' Five online-ID slots are visited, with one progress step per slot whether or not the
        ' slot is used.
        For X = 1 To 5
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
            ' Empty slots are skipped: "" > "" is false, while any non-empty string compares
            ' greater.
            If p_strOnlineID(X) > "" Then
                ' First checks whether the local CompanyInfo has a row for this online ID with a
                ' blank or null RecordID. The online copy is consulted only in that case.
                A = "SELECT RecordID FROM CompanyInfo"
                A = A & " WHERE OnlineID = '" & p_strOnlineID(X) & "'"
                A = A & " AND (RecordID = '' OR RecordID IS NULL);"
                m_strSQL = A
                ReadMain6()
                If m_recSelectMain6.Rows.Count > 0 Then
                    A = "SELECT RecordID FROM CompanyInfo"
                    A = A & " WHERE OnlineID = '" & p_strOnlineID(X) & "';"
                    m_strSQL = A
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    ' m_strWhichRead 7 and m_shoUseDatabase X are set before ReadOnline, so online
                    ' database X is queried and its rows are read from m_recSelect7.
                    m_strWhichRead = "7"
                    m_shoUseDatabase = X
                    ReadOnline()
                    If m_recSelect7.Rows.Count > 0 Then
                        strRecordID = Trim(m_recSelect7.Rows(0)("RecordID").ToString)
                        ' Copies the first online row's RecordID onto every local row with this
                        ' online ID, doubling any apostrophe so the SQL literal stays intact. If
                        ' the online query returns nothing, the blank RecordID stays.
                        m_strSQL = "UPDATE CompanyInfo SET RecordID = '" & Replace(strRecordID, "'", "''") & "'"
                        m_strSQL = m_strSQL & " WHERE OnlineID = '" & p_strOnlineID(X) & "';"
                        WriteMain()
                    End If
                End If
                ' Removes duplicates: all rows for the online ID are listed, and each row after
                ' index 0 is deleted by AutoNumber, so one row survives. With no ORDER BY, which
                ' row survives depends on the order the database returns them.
                A = "SELECT AutoNumber FROM CompanyInfo"
                A = A & " WHERE OnlineID = '" & p_strOnlineID(X) & "';"
                m_strSQL = A
                ReadMain6()
                If m_recSelectMain6.Rows.Count > 1 Then
                    For J = 1 To m_recSelectMain6.Rows.Count - 1
                        strRecordID = Trim(m_recSelectMain6.Rows(J)("AutoNumber").ToString)
                        m_strSQL = "DELETE FROM CompanyInfo WHERE AutoNumber = " _
                        & strRecordID & ";"
                        WriteMain()
                    Next J
                End If
            End If
        Next X

        ' The same keep-first duplicate removal, now for rows keyed by p_strCompanyID in
        ' CompanyInfo and the five preference tables.
        shoArrayDebtorsH(1) = "CompanyInfo"
        shoArrayDebtorsH(2) = "PreferencesCollections"
        shoArrayDebtorsH(3) = "PreferencesJudgments"
        shoArrayDebtorsH(4) = "PreferencesOther"
        shoArrayDebtorsH(5) = "PreferencesSearches"
        shoArrayDebtorsH(6) = "PreferencesSolicitations"
        For X = 1 To 6
            m_strSQL = "SELECT AutoNumber From " _
            & shoArrayDebtorsH(X) _
            & " WHERE OnlineID = '" & p_strCompanyID & "';"
            ReadMain6()
            If m_recSelectMain6.Rows.Count > 1 Then
                ' Set only for CompanyInfo. It records that the main database held duplicate
                ' company rows, which later triggers the CompanyInfo cleanup over the W and M
                ' connections.
                If X = 1 Then shoZero = 1
                For J = 1 To m_recSelectMain6.Rows.Count - 1
                    strRecordID = Trim(m_recSelectMain6.Rows(J)("AutoNumber").ToString)
                    m_strSQL = "DELETE FROM " & shoArrayDebtorsH(X) _
                    & " WHERE AutoNumber = " & strRecordID & ";"
                    WriteMain()
                Next J
            End If
        Next X

        ' If the main database has no CompanyInfo row for the company, a minimal one is inserted
        ' with a new RecordID, a UTC stamp and the OnlineID. NewIDNumber is called first because
        ' the insert reads m_strNewIDNumber.
        A = "SELECT AutoNumber FROM CompanyInfo WHERE OnlineID = '" & p_strCompanyID & "';"
        m_strSQL = A
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        ReadMain3()
        If m_recSelectMain3.Rows.Count = 0 Then
            NewIDNumber()
            A = "INSERT INTO CompanyInfo ("
            A = A & "RecordID, RecordStamp, OnlineID"
            A = A & ") VALUES ("
            A = A & "'" & m_strNewIDNumber & "'"
            A = A & ", '" & Now.ToUniversalTime & "'"
            A = A & ", '" & p_strCompanyID & "');"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = A
            WriteMain()
        End If

        ' Online database 1 is then checked, with m_strWhichRead set to IO and the result read
        ' from m_recSelectIO. If it has no row for the company, the local row is copied up.
        A = "SELECT Autonumber FROM CompanyInfo WHERE OnlineID = '" & p_strCompanyID & "';"
        m_shoUseDatabase = 1
        m_strSQL = A
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strWhichRead = "IO"
        ReadOnline()
        If m_recSelectIO.Rows.Count = 0 Then
            A = "SELECT CompanyInfo.* FROM CompanyInfo WHERE OnlineID = '" & p_strCompanyID & "';"
            m_strSQL = A
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            ReadMain3()
            ' Rows(0) is read without a count check. It relies on the seeding step above having
            ' left at least one local row.
            shoArrayDebtors(1) = Trim(m_recSelectMain3.Rows(0)("Company_Name").ToString)
            shoArrayDebtors(2) = Trim(m_recSelectMain3.Rows(0)("Company_Contact").ToString)
            shoArrayDebtors(3) = Trim(m_recSelectMain3.Rows(0)("Company_Address1").ToString)
            shoArrayDebtors(4) = Trim(m_recSelectMain3.Rows(0)("Company_Address2").ToString)
            shoArrayDebtors(5) = Trim(m_recSelectMain3.Rows(0)("Company_Phone1").ToString)
            shoArrayDebtors(6) = Trim(m_recSelectMain3.Rows(0)("Company_Email").ToString)
            shoArrayDebtors(7) = Trim(m_recSelectMain3.Rows(0)("Affiliation").ToString)
            shoArrayDebtors(8) = Trim(m_recSelectMain3.Rows(0)("RecordID").ToString)
            ' Doubles each apostrophe in the eight values by rebuilding the string one character
            ' at a time, so Joe's Shop becomes Joe''s Shop and can sit inside a quoted SQL
            ' literal. Values without an apostrophe are left as read.
            For J = 1 To 8
                strTemp1 = shoArrayDebtors(J)
                If InStr(strTemp1, "'") > 0 Then
                    strTemp2 = ""
                    For X = 1 To Len(strTemp1)
                        strTemp3 = Mid(strTemp1, X, 1)
                        If strTemp3 = "'" Then
                            strTemp2 &= "'"
                        End If
                        strTemp2 &= strTemp3
                    Next X
                    shoArrayDebtors(J) = strTemp2
                End If
            Next J
            ' Ten columns and ten values: the eight escaped fields, a fresh UTC stamp and the
            ' company ID. RecordID is carried over, so the local and online rows share it.
            A = "INSERT INTO CompanyInfo ("
            A = A & "Company_Name, Company_Contact, Company_Address1, Company_Address2,"
            A = A & " Company_Phone1, Company_Email, Affiliation, RecordID, RecordStamp, OnlineID"
            A = A & ") VALUES ("
            A = A & "'" & shoArrayDebtors(1) & "'"
            A = A & ", '" & shoArrayDebtors(2) & "'"
            A = A & ", '" & shoArrayDebtors(3) & "'"
            A = A & ", '" & shoArrayDebtors(4) & "'"
            A = A & ", '" & shoArrayDebtors(5) & "'"
            A = A & ", '" & shoArrayDebtors(6) & "'"
            A = A & ", '" & shoArrayDebtors(7) & "'"
            A = A & ", '" & shoArrayDebtors(8) & "'"
            A = A & ", '" & Now.ToUniversalTime & "'"
            A = A & ", '" & p_strCompanyID & "');"
            m_shoUseDatabase = 1
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = A
            WriteOnline()
        End If

        ' Each preference table repeats the two CompanyInfo steps: insert defaults locally when
        ' the row is absent, then insert into online database 1 when the row is absent there.
        A = "SELECT Autonumber FROM PreferencesCollections WHERE OnlineID = '" & p_strCompanyID & "';"
        m_strSQL = A
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        ReadMain3()
        If m_recSelectMain3.Rows.Count = 0 Then
            NewIDNumber()
            A = "INSERT INTO PreferencesCollections ("
            A = A & "Letter2_C, Letter3_C, Letter4_C, Letter5_C, Letter6_C"
            A = A & ", Letter7_C, Letter8_C, Letter9_C, Letter10_C, Letter11_C"
            A = A & ", cboC1, cboC12, Path1_C, Path12_C, CopiesC1, CopiesC2, CopiesC3"
            A = A & ", CopiesC4, CopiesC5, CopiesC6, CopiesC7, CopiesC8, CopiesC9, CopiesC10"
            A = A & ", CopiesC11, CopiesC12, RecordID, RecordStamp, OnlineID"
            A = A & ") VALUES ("
            ' Values match columns by position: ten letter names for Letter2_C..Letter11_C, two
            ' style names for cboC1 and cboC12, two report paths for Path1_C and Path12_C, then
            ' twelve '1' values for CopiesC1..CopiesC12. That makes 26 values before RecordID,
            ' RecordStamp and OnlineID.
            A = A & "'Letter 02'"
            A = A & ", 'Letter 03'"
            A = A & ", 'Letter 04'"
            A = A & ", 'Letter 05'"
            A = A & ", 'Letter 06'"
            A = A & ", 'Letter 07'"
            A = A & ", 'Letter 08'"
            A = A & ", 'Letter 09'"
            A = A & ", 'Letter 10'"
            A = A & ", 'Letter 11'"
            A = A & ", 'Demand - Style 1'"
            A = A & ", 'Payment Statement - Style 1'"
            A = A & ", 'C:\DraraFen\Letters\Scheduled Letters\SrptDemandC1.rpt'"
            A = A & ", 'C:\DraraFen\Letters\Scheduled Letters\SrptStatementC1.rpt'"
            ' Exactly twelve iterations, one per CopiesC column. Changing this count without
            ' changing the column list breaks the one-to-one match.
            For X = 1 To 12
                A = A & ", '1'"
            Next X
            A = A & ", '" & m_strNewIDNumber & "'"
            A = A & ", '" & Now.ToUniversalTime & "'"
            A = A & ", '" & p_strCompanyID & "');"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = A
            WriteMain()
        End If

        A = "SELECT Autonumber FROM PreferencesCollections WHERE OnlineID = '" & p_strCompanyID & "';"
        m_shoUseDatabase = 1
        m_strSQL = A
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strWhichRead = "IO"
        ReadOnline()
        If m_recSelectIO.Rows.Count = 0 Then
            ' Only RecordID is taken from the local row. The online row is built from the same
            ' defaults rather than from the local values, so the two rows share a RecordID but not
            ' necessarily their content.
            A = "SELECT RecordID FROM PreferencesCollections WHERE OnlineID = '" & p_strCompanyID & "';"
            m_strSQL = A
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            ReadMain3()
            shoArrayDebtors(8) = Trim(m_recSelectMain3.Rows(0)("RecordID").ToString)
            A = "INSERT INTO PreferencesCollections ("
            A = A & "Letter2_C, Letter3_C, Letter4_C, Letter5_C, Letter6_C"
            A = A & ", Letter7_C, Letter8_C, Letter9_C, Letter10_C, Letter11_C"
            A = A & ", cboC1, cboC12, Path1_C, Path12_C, CopiesC1, CopiesC2, CopiesC3"
            A = A & ", CopiesC4, CopiesC5, CopiesC6, CopiesC7, CopiesC8, CopiesC9, CopiesC10"
            A = A & ", CopiesC11, CopiesC12, RecordID, RecordStamp, OnlineID"
            A = A & ") VALUES ("
            A = A & "'Letter 02'"
            A = A & ", 'Letter 03'"
            A = A & ", 'Letter 04'"
            A = A & ", 'Letter 05'"
            A = A & ", 'Letter 06'"
            A = A & ", 'Letter 07'"
            A = A & ", 'Letter 08'"
            A = A & ", 'Letter 09'"
            A = A & ", 'Letter 10'"
            A = A & ", 'Letter 11'"
            A = A & ", 'Demand - Style 1'"
            A = A & ", 'Payment Statement - Style 1'"
            A = A & ", 'C:\DraraFen\Letters\Scheduled Letters\SrptDemandC1.rpt'"
            A = A & ", 'C:\DraraFen\Letters\Scheduled Letters\SrptStatementC1.rpt'"
            For X = 1 To 12
                A = A & ", '1'"
            Next X
            ' shoArrayDebtors(8) is reused to hold the RecordID, with apostrophes doubled through
            ' Replace.
            A = A & ", '" & Replace(shoArrayDebtors(8), "'", "''") & "'"
            A = A & ", '" & Now.ToUniversalTime & "'"
            A = A & ", '" & p_strCompanyID & "');"
            m_shoUseDatabase = 1
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = A
            WriteOnline()
        End If

        ' Same layout as the collections defaults, using _J columns and the J1 report paths.
        A = "SELECT Autonumber FROM PreferencesJudgments WHERE OnlineID = '" & p_strCompanyID & "';"
        m_strSQL = A
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        ReadMain3()
        If m_recSelectMain3.Rows.Count = 0 Then
            NewIDNumber()
            A = "INSERT INTO PreferencesJudgments ("
            A = A & "Letter2_J, Letter3_J, Letter4_J, Letter5_J, Letter6_J"
            A = A & ", Letter7_J, Letter8_J, Letter9_J, Letter10_J, Letter11_J"
            A = A & ", cboJ1, cboJ12, Path1_J, Path12_J, CopiesJ1, CopiesJ2, CopiesJ3"
            A = A & ", CopiesJ4, CopiesJ5, CopiesJ6, CopiesJ7, CopiesJ8, CopiesJ9, CopiesJ10"
            A = A & ", CopiesJ11, CopiesJ12, RecordID, RecordStamp, OnlineID"
            A = A & ") VALUES ("
            A = A & "'Letter 02'"
            A = A & ", 'Letter 03'"
            A = A & ", 'Letter 04'"
            A = A & ", 'Letter 05'"
            A = A & ", 'Letter 06'"
            A = A & ", 'Letter 07'"
            A = A & ", 'Letter 08'"
            A = A & ", 'Letter 09'"
            A = A & ", 'Letter 10'"
            A = A & ", 'Letter 11'"
            A = A & ", 'Demand - Style 1'"
            A = A & ", 'Payment Statement - Style 1'"
            A = A & ", 'C:\DraraFen\Letters\Scheduled Letters\SrptDemandJ1.rpt'"
            A = A & ", 'C:\DraraFen\Letters\Scheduled Letters\SrptStatementJ1.rpt'"
            For X = 1 To 12
                A = A & ", '1'"
            Next X
            A = A & ", '" & m_strNewIDNumber & "'"
            A = A & ", '" & Now.ToUniversalTime & "'"
            A = A & ", '" & p_strCompanyID & "');"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = A
            WriteMain()
        End If

        A = "SELECT Autonumber FROM PreferencesJudgments WHERE OnlineID = '" & p_strCompanyID & "';"
        m_shoUseDatabase = 1
        m_strSQL = A
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strWhichRead = "IO"
        ReadOnline()
        If m_recSelectIO.Rows.Count = 0 Then
            A = "SELECT RecordID FROM PreferencesJudgments WHERE OnlineID = '" & p_strCompanyID & "';"
            m_strSQL = A
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            ReadMain3()
            shoArrayDebtors(8) = Trim(m_recSelectMain3.Rows(0)("RecordID").ToString)
            A = "INSERT INTO PreferencesJudgments ("
            A = A & "Letter2_J, Letter3_J, Letter4_J, Letter5_J, Letter6_J"
            A = A & ", Letter7_J, Letter8_J, Letter9_J, Letter10_J, Letter11_J"
            A = A & ", cboJ1, cboJ12, Path1_J, Path12_J, CopiesJ1, CopiesJ2, CopiesJ3"
            A = A & ", CopiesJ4, CopiesJ5, CopiesJ6, CopiesJ7, CopiesJ8, CopiesJ9, CopiesJ10"
            A = A & ", CopiesJ11, CopiesJ12, RecordID, RecordStamp, OnlineID"
            A = A & ") VALUES ("
            A = A & "'Letter 02'"
            A = A & ", 'Letter 03'"
            A = A & ", 'Letter 04'"
            A = A & ", 'Letter 05'"
            A = A & ", 'Letter 06'"
            A = A & ", 'Letter 07'"
            A = A & ", 'Letter 08'"
            A = A & ", 'Letter 09'"
            A = A & ", 'Letter 10'"
            A = A & ", 'Letter 11'"
            A = A & ", 'Demand - Style 1'"
            A = A & ", 'Payment Statement - Style 1'"
            A = A & ", 'C:\DraraFen\Letters\Scheduled Letters\SrptDemandJ1.rpt'"
            A = A & ", 'C:\DraraFen\Letters\Scheduled Letters\SrptStatementJ1.rpt'"
            For X = 1 To 12
                A = A & ", '1'"
            Next X
            A = A & ", '" & Replace(shoArrayDebtors(8), "'", "''") & "'"
            A = A & ", '" & Now.ToUniversalTime & "'"
            A = A & ", '" & p_strCompanyID & "');"
            m_shoUseDatabase = 1
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = A
            WriteOnline()
        End If

        ' PreferencesOther has 33 columns, all filled from a single positional value list.
        A = "SELECT Autonumber FROM PreferencesOther WHERE OnlineID = '" & p_strCompanyID & "';"
        m_strSQL = A
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        ReadMain3()
        If m_recSelectMain3.Rows.Count = 0 Then
            NewIDNumber()
            A = "INSERT INTO PreferencesOther ("
            A = A & "DefaultList, MyJudgmentFee, MyCollectionFee, JCJudgmentFee, JCCollectionFee"
            A = A & ", JudgmentSOL, CollectionSOL, NextColCaseNumber, ColCaseNumberPrefix, DefaultColor"
            A = A & ", MoveColor, FontColor, AccountClosed, AccountPurged, JDPurged, VerifyDays, PayAsYouGo"
            A = A & ", JCMonthlyStatement, JCStatementOfAccount, JCStatusReport, JCPayments, JDStatementOfAccount"
            A = A & ", ExpiringAgreement, ExpiringSOL, cboPayAsYouGo, cboJCMonthlyStatement, cboJCStatementOfAccount"
            A = A & ", cboJCStatusReport, cboJCPayments, cboJDStatementOfAccount, RecordID, RecordStamp, OnlineID"
            A = A & ") VALUES ("
            ' Positional mapping: 'main' goes to DefaultList; six '0' values go to the four fee
            ' columns and the two SOL columns; '1' to NextColCaseNumber; 'COLL' to
            ' ColCaseNumberPrefix; 4, 4 and 5 to DefaultColor, MoveColor and FontColor; 7, 1 and 8
            ' to AccountClosed, AccountPurged and JDPurged; 120 to VerifyDays. That covers 16 of
            ' the 33 columns.
            A = A & "'main'"
            For X = 1 To 6
                A = A & ", '0'"
            Next X
            A = A & ", '1'"
            A = A & ", 'COLL'"
            A = A & ", '4'"
            A = A & ", '4'"
            A = A & ", '5'"
            A = A & ", '7'"
            A = A & ", '1'"
            A = A & ", '8'"
            A = A & ", '120'"
            ' The six report paths fill PayAsYouGo through JDStatementOfAccount, the two '120'
            ' values fill ExpiringAgreement and ExpiringSOL, and the six style names fill the six
            ' cbo columns. That brings the count to 30 before the final three.
            A = A & ", 'C:\DraraFen\Letters\rptCreditorPayAsYouGo1.rpt'"
            A = A & ", 'C:\DraraFen\Letters\rptCreditorStatementMonthly1.rpt'"
            A = A & ", 'C:\DraraFen\Letters\rtpJCStatementAccount1.rpt'"
            A = A & ", 'C:\DraraFen\Letters\rptCreditorStatus1.rpt'"
            A = A & ", 'C:\DraraFen\Letters\rptJCPayments1.rpt'"
            A = A & ", 'C:\DraraFen\Letters\rtpJDStatementAccount1.rpt'"
            A = A & ", '120'"
            A = A & ", '120'"
            For X = 1 To 6
                A = A & ", 'Statement - Style 1'"
            Next X
            A = A & ", '" & m_strNewIDNumber & "'"
            A = A & ", '" & Now.ToUniversalTime & "'"
            A = A & ", '" & p_strCompanyID & "');"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = A
            WriteMain()
        End If

        A = "SELECT Autonumber FROM PreferencesOther WHERE OnlineID = '" & p_strCompanyID & "';"
        m_shoUseDatabase = 1
        m_strSQL = A
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strWhichRead = "IO"
        ReadOnline()
        If m_recSelectIO.Rows.Count = 0 Then
            A = "SELECT RecordID FROM PreferencesOther WHERE OnlineID = '" & p_strCompanyID & "';"
            m_strSQL = A
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            ReadMain3()
            shoArrayDebtors(8) = Trim(m_recSelectMain3.Rows(0)("RecordID").ToString)
            A = "INSERT INTO PreferencesOther ("
            A = A & "DefaultList, MyJudgmentFee, MyCollectionFee, JCJudgmentFee, JCCollectionFee"
            A = A & ", JudgmentSOL, CollectionSOL, NextColCaseNumber, ColCaseNumberPrefix, DefaultColor"
            A = A & ", MoveColor, FontColor, AccountClosed, AccountPurged, JDPurged, VerifyDays, PayAsYouGo"
            A = A & ", JCMonthlyStatement, JCStatementOfAccount, JCStatusReport, JCPayments, JDStatementOfAccount"
            A = A & ", ExpiringAgreement, ExpiringSOL, cboPayAsYouGo, cboJCMonthlyStatement, cboJCStatementOfAccount"
            A = A & ", cboJCStatusReport, cboJCPayments, cboJDStatementOfAccount, RecordID, RecordStamp, OnlineID"
            A = A & ") VALUES ("
            ' Identical value list to the local insert. Keep the two lists in step when either one
            ' changes.
            A = A & "'main'"
            For X = 1 To 6
                A = A & ", '0'"
            Next X
            A = A & ", '1'"
            A = A & ", 'COLL'"
            A = A & ", '4'"
            A = A & ", '4'"
            A = A & ", '5'"
            A = A & ", '7'"
            A = A & ", '1'"
            A = A & ", '8'"
            A = A & ", '120'"
            A = A & ", 'C:\DraraFen\Letters\rptCreditorPayAsYouGo1.rpt'"
            A = A & ", 'C:\DraraFen\Letters\rptCreditorStatementMonthly1.rpt'"
            A = A & ", 'C:\DraraFen\Letters\rtpJCStatementAccount1.rpt'"
            A = A & ", 'C:\DraraFen\Letters\rptCreditorStatus1.rpt'"
            A = A & ", 'C:\DraraFen\Letters\rptJCPayments1.rpt'"
            A = A & ", 'C:\DraraFen\Letters\rtpJDStatementAccount1.rpt'"
            A = A & ", '120'"
            A = A & ", '120'"
            For X = 1 To 6
                A = A & ", 'Statement - Style 1'"
            Next X
            A = A & ", '" & Replace(shoArrayDebtors(8), "'", "''") & "'"
            A = A & ", '" & Now.ToUniversalTime & "'"
            A = A & ", '" & p_strCompanyID & "');"
            m_shoUseDatabase = 1
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = A
            WriteOnline()
        End If

        A = "SELECT Autonumber FROM PreferencesSearches WHERE OnlineID = '" & p_strCompanyID & "';"
        m_strSQL = A
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        ReadMain3()
        If m_recSelectMain3.Rows.Count = 0 Then
            NewIDNumber()
            ' Column names are generated: Right("0" & J, 2) pads to two digits, so J = 3 gives
            ' Search03 and J = 12 gives 012 cut to Search12. The result is Search02..Search15,
            ' then SkipTrace_Days, then Search02_Days..Search15_Days.
            A = "INSERT INTO PreferencesSearches ("
            A = A & "Search02"
            For J = 3 To 15
                strTemp2 = "0" & Trim(J)
                strTemp2 = Strings.Right(strTemp2, 2)
                A = A & ", Search" & strTemp2
            Next J
            A = A & ", SkipTrace_Days"
            For J = 2 To 15
                strTemp2 = "0" & Trim(J)
                strTemp2 = Strings.Right(strTemp2, 2)
                A = A & ", Search" & strTemp2 & "_Days"
            Next J
            A = A & ", RecordID, RecordStamp, OnlineID"
            A = A & ") VALUES ("
            ' Values mirror the columns: 'Search 02'..'Search 15' for the fourteen names, then
            ' fifteen '60' values, one for SkipTrace_Days and fourteen for the per-search day
            ' columns.
            A = A & "'Search 02'"
            For J = 3 To 15
                strTemp2 = "0" & Trim(J)
                strTemp2 = Strings.Right(strTemp2, 2)
                A = A & ", 'Search " & strTemp2 & "'"
            Next J
            A = A & ", '60'"
            For J = 2 To 15
                A = A & ", '60'"
            Next J
            A = A & ", '" & m_strNewIDNumber & "'"
            A = A & ", '" & Now.ToUniversalTime & "'"
            A = A & ", '" & p_strCompanyID & "');"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = A
            WriteMain()
        End If

        A = "SELECT Autonumber FROM PreferencesSearches WHERE OnlineID = '" & p_strCompanyID & "';"
        m_shoUseDatabase = 1
        m_strSQL = A
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strWhichRead = "IO"
        ReadOnline()
        If m_recSelectIO.Rows.Count = 0 Then
            A = "SELECT RecordID FROM PreferencesSearches WHERE OnlineID = '" & p_strCompanyID & "';"
            m_strSQL = A
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            ReadMain3()
            shoArrayDebtors(8) = Trim(m_recSelectMain3.Rows(0)("RecordID").ToString)
            A = "INSERT INTO PreferencesSearches ("
            A = A & "Search02"
            For J = 3 To 15
                strTemp2 = "0" & Trim(J)
                strTemp2 = Strings.Right(strTemp2, 2)
                A = A & ", Search" & strTemp2
            Next J
            A = A & ", SkipTrace_Days"
            For J = 2 To 15
                strTemp2 = "0" & Trim(J)
                strTemp2 = Strings.Right(strTemp2, 2)
                A = A & ", Search" & strTemp2 & "_Days"
            Next J
            A = A & ", RecordID, RecordStamp, OnlineID"
            A = A & ") VALUES ("
            A = A & "'Search 02'"
            For J = 3 To 15
                strTemp2 = "0" & Trim(J)
                strTemp2 = Strings.Right(strTemp2, 2)
                A = A & ", 'Search " & strTemp2 & "'"
            Next J
            A = A & ", '60'"
            For J = 2 To 15
                A = A & ", '60'"
            Next J
            A = A & ", '" & Replace(shoArrayDebtors(8), "'", "''") & "'"
            A = A & ", '" & Now.ToUniversalTime & "'"
            A = A & ", '" & p_strCompanyID & "');"
            m_shoUseDatabase = 1
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = A
            WriteOnline()
        End If

        A = "SELECT Autonumber FROM PreferencesSolicitations WHERE OnlineID = '" & p_strCompanyID & "';"
        m_strSQL = A
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        ReadMain3()
        If m_recSelectMain3.Rows.Count = 0 Then
            NewIDNumber()
            ' Ten letter names and ten '1' copies (X runs 2 to 11) fill Letter2_S..Letter11_S and
            ' CopiesS2..CopiesS11. This table has no cbo or path columns.
            A = "INSERT INTO PreferencesSolicitations ("
            A = A & "Letter2_S, Letter3_S, Letter4_S, Letter5_S, Letter6_S"
            A = A & ", Letter7_S, Letter8_S, Letter9_S, Letter10_S, Letter11_S"
            A = A & ", CopiesS2, CopiesS3, CopiesS4, CopiesS5, CopiesS6, CopiesS7, CopiesS8"
            A = A & ", CopiesS9, CopiesS10, CopiesS11, RecordID, RecordStamp, OnlineID"
            A = A & ") VALUES ("
            A = A & "'Letter 02'"
            A = A & ", 'Letter 03'"
            A = A & ", 'Letter 04'"
            A = A & ", 'Letter 05'"
            A = A & ", 'Letter 06'"
            A = A & ", 'Letter 07'"
            A = A & ", 'Letter 08'"
            A = A & ", 'Letter 09'"
            A = A & ", 'Letter 10'"
            A = A & ", 'Letter 11'"
            For X = 2 To 11
                A = A & ", '1'"
            Next X
            A = A & ", '" & m_strNewIDNumber & "'"
            A = A & ", '" & Now.ToUniversalTime & "'"
            A = A & ", '" & p_strCompanyID & "');"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = A
            WriteMain()
        End If

        A = "SELECT Autonumber FROM PreferencesSolicitations WHERE OnlineID = '" & p_strCompanyID & "';"
        m_shoUseDatabase = 1
        m_strSQL = A
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strWhichRead = "IO"
        ReadOnline()
        If m_recSelectIO.Rows.Count = 0 Then
            A = "SELECT RecordID FROM PreferencesSolicitations WHERE OnlineID = '" & p_strCompanyID & "';"
            m_strSQL = A
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            ReadMain3()
            shoArrayDebtors(8) = Trim(m_recSelectMain3.Rows(0)("RecordID").ToString)
            A = "INSERT INTO PreferencesSolicitations ("
            A = A & "Letter2_S, Letter3_S, Letter4_S, Letter5_S, Letter6_S"
            A = A & ", Letter7_S, Letter8_S, Letter9_S, Letter10_S, Letter11_S"
            A = A & ", CopiesS2, CopiesS3, CopiesS4, CopiesS5, CopiesS6, CopiesS7, CopiesS8"
            A = A & ", CopiesS9, CopiesS10, CopiesS11, RecordID, RecordStamp, OnlineID"
            A = A & ") VALUES ("
            A = A & "'Letter 02'"
            A = A & ", 'Letter 03'"
            A = A & ", 'Letter 04'"
            A = A & ", 'Letter 05'"
            A = A & ", 'Letter 06'"
            A = A & ", 'Letter 07'"
            A = A & ", 'Letter 08'"
            A = A & ", 'Letter 09'"
            A = A & ", 'Letter 10'"
            A = A & ", 'Letter 11'"
            For X = 2 To 11
                A = A & ", '1'"
            Next X
            A = A & ", '" & Replace(shoArrayDebtors(8), "'", "''") & "'"
            A = A & ", '" & Now.ToUniversalTime & "'"
            A = A & ", '" & p_strCompanyID & "');"
            m_shoUseDatabase = 1
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = A
            WriteOnline()
        End If

        ' Runs only when duplicate CompanyInfo rows for this company were found locally. Pass 1
        ' uses the W connection and pass 2 the M connection, each reopened when closed or broken.
        If shoZero = 1 Then
            For X = 1 To 2
                ' No WHERE clause: every CompanyInfo row in that database is listed, and each one
                ' after the first is deleted, leaving a single row whatever its OnlineID.
                m_strSQL = "SELECT AutoNumber From " _
                & "CompanyInfo;"
                If X = 1 Then
                    If m_ConnectionW.State = ConnectionState.Closed _
                    Or m_ConnectionW.State = ConnectionState.Broken _
                    Then GetConnectionW()
                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionW)
                    ' The shared table is cleared before Fill, because a DataAdapter adds to
                    ' existing rows. Without this, the second pass would also see the first pass's
                    ' AutoNumbers.
                    m_recSelectWM.Clear()
                    m_daDataAdapter.Fill(m_recSelectWM)
                Else
                    If m_ConnectionM.State = ConnectionState.Closed _
                    Or m_ConnectionM.State = ConnectionState.Broken _
                    Then GetConnectionM()
                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionM)
                    m_recSelectWM.Clear()
                    m_daDataAdapter.Fill(m_recSelectWM)
                End If
                If m_recSelectWM.Rows.Count > 1 Then
                    For J = 1 To m_recSelectWM.Rows.Count - 1
                        strRecordID = Trim(m_recSelectWM.Rows(J)("AutoNumber").ToString)
                        m_strSQL = "DELETE FROM " _
                        & "CompanyInfo" & " WHERE AutoNumber = " _
                        & strRecordID & ";"
                        If X = 1 Then
                            If m_ConnectionW.State = ConnectionState.Closed _
                            Or m_ConnectionW.State = ConnectionState.Broken _
                            Then GetConnectionW()
                            m_commandW.CommandText = m_strSQL
                            m_commandW.ExecuteNonQuery()
                        Else
                            If m_ConnectionM.State = ConnectionState.Closed _
                            Or m_ConnectionM.State = ConnectionState.Broken _
                            Then GetConnectionM()
                            m_commandM.CommandText = m_strSQL
                            m_commandM.ExecuteNonQuery()
                        End If
                    Next J
                End If
            Next X
        End If

        ' Ensures a 'Main' debt pool and a 'Main' letter header exist for the company. Parallel
        ' arrays say which column is matched: DebtPool in DebtPools and HeaderName in
        ' LetterHeaders.
        shoArrayDebtorsH(1) = "DebtPools"
        shoArrayDebtorsH(2) = "LetterHeaders"

        shoArrayDebtorsHD1(1) = "DebtPool"
        shoArrayDebtorsHD1(2) = "HeaderName"

        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "This can take a while. Please be patient ... " _
            & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            Application.DoEvents()
        End If
        For X = 1 To 2
            m_strSQL = "SELECT AutoNumber FROM " _
            & shoArrayDebtorsH(X) _
            & " WHERE OnlineID = '" & p_strCompanyID _
            & "' AND " & shoArrayDebtorsHD1(X) & " = '" _
            & "Main" & "';"
            ReadMain3()
            If m_recSelectMain3.Rows.Count = 0 Then
                If X = 1 Then
                    ' The new pool points at the Main header through HeaderName, is written
                    ' without a RecordID, and sets m_shoNeedSyncWipe.
                    A = "INSERT INTO DebtPools ("
                    A = A & "DebtPool, HeaderName, RecordStamp, OnlineID"
                    A = A & ") VALUES ("
                    A = A & "'Main'"
                    A = A & ", 'Main'"
                    A = A & ", '" & Now.ToUniversalTime & "'"
                    A = A & ", '" & p_strCompanyID & "');"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = A
                    WriteMain()
                    m_shoNeedSyncWipe = 1
                ElseIf X = 2 Then
                    ' The Main header is filled from the company's letterhead fields in
                    ' CompanyInfo when such a row exists. Otherwise only HeaderName, the stamp and
                    ' OnlineID are written.
                    m_strSQL = "SELECT CompanyInfo.* FROM CompanyInfo WHERE OnlineID = '" & p_strCompanyID & "';"
                    ReadMain4()
                    If m_recSelectMain4.Rows.Count > 0 Then
                        shoArrayHeaders(1) = Trim(m_recSelectMain4.Rows(0)("CoNameLH").ToString)
                        shoArrayHeaders(2) = Trim(m_recSelectMain4.Rows(0)("ContactLH").ToString)
                        shoArrayHeaders(3) = Trim(m_recSelectMain4.Rows(0)("Address1LH").ToString)
                        shoArrayHeaders(4) = Trim(m_recSelectMain4.Rows(0)("Address2LH").ToString)
                        shoArrayHeaders(5) = Trim(m_recSelectMain4.Rows(0)("PhoneLH").ToString)
                        shoArrayHeaders(6) = Trim(m_recSelectMain4.Rows(0)("WebsiteLH").ToString)
                        shoArrayHeaders(7) = Trim(m_recSelectMain4.Rows(0)("EnvelopeReturnName").ToString)
                        ' Same apostrophe doubling as for CompanyInfo, but with shoLoop as the
                        ' character index so J keeps counting the seven fields.
                        For J = 1 To 7
                            strTemp1 = shoArrayHeaders(J)
                            If InStr(strTemp1, "'") > 0 Then
                                strTemp2 = ""
                                For shoLoop = 1 To Len(strTemp1)
                                    strTemp3 = Mid(strTemp1, shoLoop, 1)
                                    If strTemp3 = "'" Then
                                        strTemp2 &= "'"
                                    End If
                                    strTemp2 &= strTemp3
                                Next shoLoop
                                shoArrayHeaders(J) = strTemp2
                            End If
                        Next J
                        m_strSQL = "INSERT INTO LetterHeaders ("
                        m_strSQL = m_strSQL & "HeaderName, CoNameLH, ContactLH, Address1LH,"
                        m_strSQL = m_strSQL & " Address2LH, PhoneLH, WebsiteLH, EnvelopeReturnName,"
                        m_strSQL = m_strSQL & " RecordStamp, OnlineID"
                        m_strSQL = m_strSQL & ") VALUES ("
                        m_strSQL = m_strSQL & "'Main'"
                        m_strSQL = m_strSQL & ", '" & shoArrayHeaders(1) & "'"
                        m_strSQL = m_strSQL & ", '" & shoArrayHeaders(2) & "'"
                        m_strSQL = m_strSQL & ", '" & shoArrayHeaders(3) & "'"
                        m_strSQL = m_strSQL & ", '" & shoArrayHeaders(4) & "'"
                        m_strSQL = m_strSQL & ", '" & shoArrayHeaders(5) & "'"
                        m_strSQL = m_strSQL & ", '" & shoArrayHeaders(6) & "'"
                        m_strSQL = m_strSQL & ", '" & shoArrayHeaders(7) & "'"
                        m_strSQL = m_strSQL & ", '" & Now.ToUniversalTime & "'"
                        m_strSQL = m_strSQL & ", '" & p_strCompanyID & "');"
                        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                        WriteMain()
                    Else
                        A = "INSERT INTO LetterHeaders ("
                        A = A & "HeaderName, RecordStamp, OnlineID"
                        A = A & ") VALUES ("
                        A = A & "'Main'"
                        A = A & ", '" & Now.ToUniversalTime & "'"
                        A = A & ", '" & p_strCompanyID & "');"
                        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                        m_strSQL = A
                        WriteMain()
                    End If
                    ' Either kind of header insert sets m_shoNeedSyncWipe to 1; this method never
                    ' resets it to 0.
                    m_shoNeedSyncWipe = 1
                End If
            End If
        Next X

        ' Final duplicate pass: for each distinct UserName, DebtPool and HeaderName of the
        ' company, rows beyond the first are deleted.
        shoArrayDebtorsH(1) = "Users"
        shoArrayDebtorsH(2) = "DebtPools"
        shoArrayDebtorsH(3) = "LetterHeaders"
        shoArrayDebtorsHD1(1) = "UserName"
        shoArrayDebtorsHD1(2) = "DebtPool"
        shoArrayDebtorsHD1(3) = "HeaderName"

        For X = 1 To 3
            ' DISTINCT yields each name once, so all of a name's duplicates are handled in one
            ' inner pass.
            m_strSQL = "SELECT DISTINCT " & shoArrayDebtorsHD1(X) _
            & " FROM " & shoArrayDebtorsH(X) _
            & " WHERE" _
            & " OnlineID = '" & p_strCompanyID & "';"
            ' Users is read and cleaned through m_Connection with its own adapter and m_command.
            ' The other two tables go through ReadMain4, ReadMain6 and WriteMain.
            If X = 1 Then
                If m_Connection.State = ConnectionState.Closed _
                Or m_Connection.State = ConnectionState.Broken _
                Then GetConnection()
                m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_Connection)
                m_recSelectMain4.Clear()
                m_daDataAdapter.Fill(m_recSelectMain4)
            Else
                ReadMain4()
            End If
            If m_recSelectMain4.Rows.Count > 0 Then
                For J = 0 To m_recSelectMain4.Rows.Count - 1
                    ' A NULL name comes back from ToString as an empty string, so its follow-up
                    ' query matches names equal to '' rather than NULL ones.
                    strWhichTableName = Trim(m_recSelectMain4.Rows(J)(shoArrayDebtorsHD1(X)).ToString)
                    m_strSQL = "SELECT Autonumber FROM " & _
                    shoArrayDebtorsH(X) & " WHERE " _
                    & shoArrayDebtorsHD1(X) & " = '" _
                    & Replace(strWhichTableName, "'", "''") & "'" _
                    & " AND OnlineID = '" & p_strCompanyID _
                    & "';"

                    If X = 1 Then
                        If m_Connection.State = ConnectionState.Closed _
                        Or m_Connection.State = ConnectionState.Broken _
                        Then GetConnection()
                        m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_Connection)
                        m_recSelectMain6.Clear()
                        m_daDataAdapter.Fill(m_recSelectMain6)
                    Else
                        ReadMain6()
                    End If
                    ' Keeps row 0 and deletes the rest by AutoNumber. Each deletion sets
                    ' m_shoNeedSyncWipe.
                    If m_recSelectMain6.Rows.Count > 1 Then
                        For shoLoop = 1 To m_recSelectMain6.Rows.Count - 1
                            strRecordID = Trim(m_recSelectMain6.Rows(shoLoop)("AutoNumber").ToString)
                            m_strSQL = "DELETE FROM " _
                            & shoArrayDebtorsH(X) & " WHERE AutoNumber = " _
                            & strRecordID & ";"
                            If X = 1 Then
                                If m_Connection.State = ConnectionState.Closed _
                                Or m_Connection.State = ConnectionState.Broken _
                                Then GetConnection()
                                m_command.CommandText = m_strSQL
                                m_command.ExecuteNonQuery()
                            Else
                                WriteMain()
                            End If
                            m_shoNeedSyncWipe = 1
                        Next shoLoop
                    End If
                Next J
            End If
        Next X

        ' The marker is probed here only, so CheckDBMainStructure runs once, after the steps above,
        ' on a database that lacks it.
        Try
            m_strSQL = "SELECT MainStructure20110607 FROM DBChanges1;"
            If m_Connection.State = ConnectionState.Closed _
            Or m_Connection.State = ConnectionState.Broken _
            Then GetConnection()
            ' Probed through m_Connection and m_recSelectMain2 directly rather than through
            ' ReadMain9, with the same rule that an exception means the column is absent.
            m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_Connection)
            m_recSelectMain2.Clear()
            m_daDataAdapter.Fill(m_recSelectMain2)
        Catch ex As Exception
            ' Here the marker is added before CheckDBMainStructure is called, the reverse of the
            ' other migrations. If that call raises, the marker is already in place.
            m_strSQL = "ALTER TABLE DBChanges1 ADD COLUMN MainStructure20110607 Char(1);"
            If m_Connection.State = ConnectionState.Closed _
            Or m_Connection.State = ConnectionState.Broken _
            Then GetConnection()
            m_command.CommandText = m_strSQL
            m_command.ExecuteNonQuery()
            CheckDBMainStructure()
        End Try

        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "This can take a while. Please be patient ... " _
            & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            Application.DoEvents()
        End If
        Try
            m_strSQL = "SELECT CheckDupsM11272016 FROM DBChanges1;"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            ReadMain9()
        Catch ex As Exception
            ' m_shoEndCount, a shared field, is assigned just before each duplicate check: 4 here
            ' and 14 before CheckDBDupsOther below.
            m_shoEndCount = 4
            CheckDBDupsMult()
            ' The marker is written only after CheckDBDupsMult returns.
            m_strSQL = "ALTER TABLE DBChanges1 ADD COLUMN CheckDupsM11272016 char(1);"
            WriteMain()
        End Try

        ' A single progress step covers the whole duplicate check, however long it ran.
        m_shoStatusBar = m_shoStatusBar + 1
        If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
        ProgressBar1.Value = m_shoStatusBar
        ProgressBar1.Refresh()
        Cursor.Current = Cursors.WaitCursor
        Application.DoEvents()

        Try
            m_strSQL = "SELECT CheckDups12172015 FROM DBChanges1;"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            ReadMain9()
        Catch ex As Exception
            ' Same marker gating as the previous check, with its own marker column and end count.
            m_shoEndCount = 14
            CheckDBDupsOther()
            m_strSQL = "ALTER TABLE DBChanges1 ADD COLUMN CheckDups12172015 char(1);"
            WriteMain()
        End Try

        m_shoStatusBar = m_shoStatusBar + 1
        If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
        ProgressBar1.Value = m_shoStatusBar
        ProgressBar1.Refresh()
        Cursor.Current = Cursors.WaitCursor
        Application.DoEvents()

        ' The optional label is refreshed one last time with this step's line number before the
        ' method returns.
        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "This can take a while. Please be patient ... " _
            & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            Application.DoEvents()
        End If
    End Sub
End Class
