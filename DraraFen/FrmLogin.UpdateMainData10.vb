' Adds, removes and seeds tables and columns in the DraraFen main and history databases, and
' finally checks the linked company slots. Most steps probe a column with a SELECT and let the
' exception decide whether an ALTER or CREATE runs, so a later call skips work already in place.
' Some one-time steps are gated instead by marker columns in DBChanges1, which are added only
' after the work they guard. The first four positions of strArrayWhichData pick the table suffix
' and, by odd or even position, the main or history reader and writer. Each step advances the
' shared progress counter m_shoStatusBar and calls DoEvents so the form stays responsive. The
' method ends by rebuilding DranoRenRI entries for linked databases in slots 2 to 5 and by
' clearing any slot whose company fails the RPSUsers check.
Imports System.IO

Partial Public Class FrmLogin
    Inherits System.Windows.Forms.Form

#Region "Sub/Function: UpdateMainData10() - Update DraraFen main database"
    ''' <summary>
    ''' Takes no arguments and returns nothing; all input and output goes through form-level state.
    ''' m_strSQL carries each statement to the ReadMain, ReadHistory, WriteMain, WriteHistory and
    ''' WriteData helpers, m_strErrorLine is set just before most of those calls, and p_strCompanyID
    ''' is written as OnlineID or WhoFor in every row this method inserts. Most steps swallow their
    ''' own errors. Statements that run inside a Catch block, such as the marker ALTERs on
    ''' DBChanges1, are not guarded a second time, so an exception there leaves the method and
    ''' reaches the caller.
    ''' </summary>
    Private Sub UpdateMainData10()
        ' shoSortDone indexes positions 1 to 4 of strArrayWhichData in the suffix loops. Its
        ' parity also picks the database: odd values use the main readers and writers, and even
        ' values use the history ones.
        Dim shoSortDone As Short
        ' inti and inti2 are reused as loop counters by almost every step below, so a step must
        ' not rely on their values left over from an earlier one.
        Dim inti As Long, inti2 As Long
        ' Only elements 1 and 2 are filled, with Judgment and Payment1, for the column-removal
        ' pass. inti picks between them.
        Dim strArrayTable(125) As String
        ' Holds the column names for one pass of the removal loop. The Payment1 pass fills 79
        ' entries, and element 0 is never used.
        Dim strArrayField(100) As String
        ' Sized for twelve entries because the seeding block stores twelve table names here. The
        ' later suffix loops read only positions 1 to 4.
        Dim strArrayWhichData(12) As String
        Dim strWhichField As String
        ' Used as scratch text: sometimes a table name, sometimes a whole SELECT, INSERT or DELETE
        ' statement that is then copied into m_strSQL.
        Dim strWhichTable As String
        Dim strWhichID As String
        Dim strTableName As String

        '20181017
        strArrayWhichData(1) = ""
        strArrayWhichData(2) = ""
        strArrayWhichData(3) = "H"
        strArrayWhichData(4) = "H"
        ' Directory.CreateDirectory also creates any missing parent folders, so one call is enough
        ' even when the whole path is absent. When the folder already exists, the Exists test
        ' skips the call.
        If Directory.Exists("C:\DraraFen\Monthly") = False Then
            Directory.CreateDirectory("C:\DraraFen\Monthly")
        End If

        ' The seeding block is guarded by a marker column in DBChanges1. If selecting that column
        ' succeeds, the Catch never runs and nothing is seeded. If the select throws, the column
        ' is taken to be absent, the seeding runs, and the marker is added only at its end.
        Try
            m_strSQL = "SELECT RowsDone20181017 FROM DBChanges1;"
            ' Or evaluates both State tests. The connection is reopened only when it is closed or
            ' broken, so an open connection is reused as it is.
            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                GetConnection()
            End If
            m_daDataAdapter = New OleDb.OleDbDataAdapter(m_strSQL, m_Connection)
            ' Fill appends to a DataTable, so clearing m_recSelectR first keeps rows from an
            ' earlier query from being mixed into this result.
            m_recSelectR.Clear()
            m_daDataAdapter.Fill(m_recSelectR)
        Catch ex As Exception
            ' This inner Try catches every seeding failure and shows a message instead of passing
            ' it on. The marker ALTER is the last statement inside it, so a failure anywhere
            ' before it leaves the marker absent and the whole block is tried again on the next
            ' call.
            Try
                ' These twelve assignments overwrite positions 1 to 4, which otherwise hold the
                ' table suffixes. The suffixes are restored right after this Try, before any loop
                ' that needs them.
                strArrayWhichData(1) = "PreferencesCollections"
                strArrayWhichData(2) = "PreferencesJudgments"
                strArrayWhichData(3) = "PreferencesOther"
                strArrayWhichData(4) = "PreferencesSearches"
                strArrayWhichData(5) = "PreferencesSolicitations"
                strArrayWhichData(6) = "DefinedLabels"
                strArrayWhichData(7) = "NeedEnvelopes"
                strArrayWhichData(8) = "DebtPools"
                strArrayWhichData(9) = "LetterHeaders"
                strArrayWhichData(10) = "Status"
                strArrayWhichData(11) = "MonthlyDetailTable"
                strArrayWhichData(12) = "MonthlyStatementsTable"
                ' Each of the 12 tables gets a default row only when it has no rows at all, so a
                ' rerun after a partial failure skips tables already seeded. Positions 1 to 9 get
                ' a RecordID, OnlineID and RecordStamp row. Positions 1 to 7 also get a matching
                ' DranoRenRI row. Position 10 (Status) is filled from the W database and gets an
                ' DranoRenWipe row. Positions 11 and 12 get a row that carries only OnlineID. Moving
                ' a name to another position changes which of these rules applies to it.
                For inti = 1 To 12
                    ' Selecting every column and counting the rows is the test for an empty table.
                    ' If a table is missing, Fill throws, the remaining tables are skipped, and
                    ' control goes to exB, which shows the message.
                    m_strSQL = "SELECT " & strArrayWhichData(inti) & ".* FROM " & strArrayWhichData(inti) & ";"
                    If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                        GetConnection()
                    End If
                    m_daDataAdapter = New OleDb.OleDbDataAdapter(m_strSQL, m_Connection)
                    m_recSelectR.Clear()
                    m_daDataAdapter.Fill(m_recSelectR)
                    If m_recSelectR.Rows.Count = 0 Then
                        NewIDNumber()
                        ' The ID is kept in strNewRecord so the seeded row and its DranoRenRI entry
                        ' share one RecordID.
                        Dim strNewRecord As String = m_strNewIDNumber
                        ' Positions 1 to 9 share this three-column insert. RecordStamp is the
                        ' current UTC time turned into text by the concatenation, so its format
                        ' follows the current culture settings.
                        If inti < 10 Then
                            m_strSQL = "INSERT INTO " & strArrayWhichData(inti) & " (" & "RecordID, OnlineID, RecordStamp"
                            m_strSQL = m_strSQL & ") VALUES ("
                            m_strSQL = m_strSQL & "'" & strNewRecord & "'"
                            m_strSQL = m_strSQL & ", '" & p_strCompanyID & "'"
                            m_strSQL = m_strSQL & ", '" & Now.ToUniversalTime & "'"
                            m_strSQL = m_strSQL & ");"
                            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                                GetConnection()
                            End If
                            m_command.CommandText = m_strSQL
                            m_command.ExecuteNonQuery()

                            ' Only the seven preference-style tables get an DranoRenRI row. WhoFor
                            ' and OnlineID are both this company's ID.
                            If inti < 8 Then
                                ' For position 3, for example, WhichTable is written as
                                ' PreferencesOther. The RecordID of this row is the same as the
                                ' one just used for the seeded table row.
                                strWhichTable = strArrayWhichData(inti)
                                m_strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                                m_strSQL = m_strSQL & ") VALUES ("
                                m_strSQL = m_strSQL & "'" & strNewRecord & "'"
                                m_strSQL = m_strSQL & ", '" & p_strCompanyID & "'"
                                m_strSQL = m_strSQL & ", '" & p_strCompanyID & "'"
                                m_strSQL = m_strSQL & ", '" & strWhichTable & "'"
                                m_strSQL = m_strSQL & ");"
                                If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                                    GetConnection()
                                End If
                                m_command.CommandText = m_strSQL
                                m_command.ExecuteNonQuery()
                            End If
                        End If
                        If inti = 10 Then
                            ' strWhichTable holds a query here, not a table name. Each StatusName
                            ' and StatusType pair read over the W connection becomes a new Status
                            ' row for this company with WipeRow False. If the W table has no rows,
                            ' Status stays empty, but the DranoRenWipe row below is still written.
                            strWhichTable = "SELECT StatusName, StatusType FROM Status;"
                            ' The W database has its own connection. It is checked and reopened
                            ' separately from m_Connection, which the Status inserts below use.
                            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                                GetConnectionW()
                            End If
                            m_strSQL = strWhichTable
                            ' StackFrame(True) asks for file information. When no debug symbols
                            ' are available, GetFileLineNumber returns 0, so m_strErrorLine then
                            ' holds 0 instead of a real line number.
                            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                            ' m_strWhichRead is set to W before ReadDataW runs, and the rows are
                            ' then read from m_recSelectW.
                            m_strWhichRead = "W"
                            ReadDataW()
                            Dim strStatusName As String
                            Dim strStatusType As String
                            If m_recSelectW.Rows.Count > 0 Then
                                For inti2 = 0 To m_recSelectW.Rows.Count - 1
                                    ' Both values are trimmed before use, so trailing spaces from
                                    ' fixed-width char columns are not copied into the new rows.
                                    strStatusName = Trim(m_recSelectW.Rows(inti2).Item("StatusName").ToString)
                                    strStatusType = Trim(m_recSelectW.Rows(inti2).Item("StatusType").ToString)
                                    m_strSQL = "INSERT INTO Status (OnlineID, StatusName, StatusType, WipeRow, RecordStamp"
                                    m_strSQL = m_strSQL & ") VALUES ("
                                    m_strSQL = m_strSQL & "'" & p_strCompanyID & "'"
                                    ' Each apostrophe is doubled so the value stays inside its SQL
                                    ' literal. For example, a name A'B is written as 'A''B'.
                                    m_strSQL = m_strSQL & ", '" & Replace(strStatusName, "'", "''") & "'"
                                    m_strSQL = m_strSQL & ", '" & Replace(strStatusType, "'", "''") & "'"
                                    ' WipeRow is written as the bare word False, with no quotes,
                                    ' so the SQL receives it as a yes/no value rather than as
                                    ' text.
                                    m_strSQL = m_strSQL & ", False"
                                    m_strSQL = m_strSQL & ", '" & Now.ToUniversalTime & "'"
                                    m_strSQL = m_strSQL & ");"
                                    If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                                        GetConnection()
                                    End If
                                    m_command.CommandText = m_strSQL
                                    m_command.ExecuteNonQuery()
                                Next inti2
                            End If
                        End If
                        ' Positions 11 and 12, MonthlyDetailTable and MonthlyStatementsTable, get
                        ' only OnlineID. Every other column takes its table default, and no
                        ' RecordID is written for these rows.
                        If inti = 11 Or inti = 12 Then
                            m_strSQL = "INSERT INTO " & strArrayWhichData(inti) & " (" & "OnlineID"
                            m_strSQL = m_strSQL & ") VALUES ("
                            m_strSQL = m_strSQL & "'" & p_strCompanyID & "'"
                            m_strSQL = m_strSQL & ");"
                            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                                GetConnection()
                            End If
                            m_command.CommandText = m_strSQL
                            m_command.ExecuteNonQuery()
                        End If
                        ' The DranoRenWipe row goes through WriteMain rather than m_command, with
                        ' strWhichTable holding the statement. It is written in the same pass as
                        ' the Status copy, so it is added only when Status had no rows at the
                        ' start of the pass.
                        If inti = 10 Then
                            strWhichTable = "INSERT INTO DranoRenWipe (OnlineID, WhoFor"
                            strWhichTable = strWhichTable & ") VALUES ("
                            strWhichTable = strWhichTable & "'" & p_strCompanyID & "'"
                            strWhichTable = strWhichTable & ", '" & p_strCompanyID & "'"
                            strWhichTable = strWhichTable & ");"
                            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                            m_strSQL = strWhichTable
                            WriteMain()
                        End If
                    End If
                Next inti
                ' The marker is a Char(1) column because only its existence matters: the select at
                ' the top of this block tests for it and reads no value from it.
                m_strSQL = "ALTER TABLE DBChanges1 ADD COLUMN RowsDone20181017 Char(1);"
                If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                    GetConnection()
                End If
                m_command.CommandText = m_strSQL
                m_command.ExecuteNonQuery()
            Catch exB As Exception
                ' Only failures inside the seeding reach this message. The first exception, ex,
                ' raised by the marker select, is never shown because it only starts the seeding.
                MsgBox("There was an Error In the creating preferences table rows. Please notify support With this message!", MsgBoxStyle.Critical)
            End Try
        End Try
        ' Restores the suffix mapping that the seeding block replaced with table names. Without
        ' this reset, the loops below would build names such as ExpensesPreferencesCollections.
        strArrayWhichData(1) = ""
        strArrayWhichData(2) = ""
        strArrayWhichData(3) = "H"
        strArrayWhichData(4) = "H"

        ' Today is compared with a fixed date literal that CDate converts at run time. Once that
        ' date has passed, the column-removal pass below runs on every call, and columns that are
        ' already gone are skipped.
        If Today > CDate("9/1/2015") Then
            ' Pass 1 removes five creditor columns from Judgment, and pass 2 removes 79 payment
            ' columns from Payment1. Each name is tried on all four suffix and database
            ' combinations, so the two passes make 336 probes in total.
            For inti = 1 To 2
                strArrayTable(1) = "Judgment"
                strArrayTable(2) = "Payment1"
                Dim shoArray As Short
                If inti = 1 Then
                    strArrayField(1) = "CreditorsIDName2"
                    strArrayField(2) = "PercentPrincipal2"
                    strArrayField(3) = "PercentCreditorFees2"
                    strArrayField(4) = "PercentCourtCosts2"
                    strArrayField(5) = "CreditorID2"
                    shoArray = 5
                ElseIf inti = 2 Then
                    ' shoArray counts entries as the Payment1 list is built in a fixed order:
                    ' CreditorDate2 to 12 (11 names), AppPrincipal1 to 12 (12), AppCreditorFees1
                    ' to 12 (12), AppCourtCosts1 to 12 (12), AppMemo2 to 12 (11), CPaidTo2 to 12
                    ' (11), then ten single names. The list ends at 79, within the 100 slots.
                    shoArray = 0
                    For inti2 = 2 To 12
                        shoArray = shoArray + 1
                        ' Trim turns the Long counter into text with no spaces, so inti2 = 5 gives
                        ' CreditorDate5.
                        strArrayField(shoArray) = "CreditorDate" & Trim(inti2)
                    Next inti2
                    For inti2 = 1 To 12
                        shoArray = shoArray + 1
                        strArrayField(shoArray) = "AppPrincipal" & Trim(inti2)
                    Next inti2
                    For inti2 = 1 To 12
                        shoArray = shoArray + 1
                        strArrayField(shoArray) = "AppCreditorFees" & Trim(inti2)
                    Next inti2
                    For inti2 = 1 To 12
                        shoArray = shoArray + 1
                        strArrayField(shoArray) = "AppCourtCosts" & Trim(inti2)
                    Next inti2
                    For inti2 = 2 To 12
                        shoArray = shoArray + 1
                        strArrayField(shoArray) = "AppMemo" & Trim(inti2)
                    Next inti2
                    For inti2 = 2 To 12
                        shoArray = shoArray + 1
                        strArrayField(shoArray) = "CPaidTo" & Trim(inti2)
                    Next inti2
                    shoArray = shoArray + 1
                    strArrayField(shoArray) = "OwePrincipal2"
                    shoArray = shoArray + 1
                    strArrayField(shoArray) = "OweFees2"
                    shoArray = shoArray + 1
                    strArrayField(shoArray) = "OweCosts2"
                    shoArray = shoArray + 1
                    strArrayField(shoArray) = "OweTotal2"
                    shoArray = shoArray + 1
                    strArrayField(shoArray) = "PaidPrincipal"
                    shoArray = shoArray + 1
                    strArrayField(shoArray) = "PaidFees"
                    shoArray = shoArray + 1
                    strArrayField(shoArray) = "PaidCosts"
                    shoArray = shoArray + 1
                    strArrayField(shoArray) = "OwePrincipal"
                    shoArray = shoArray + 1
                    strArrayField(shoArray) = "OweFees"
                    shoArray = shoArray + 1
                    strArrayField(shoArray) = "OweCosts"
                End If
                ' With inti = 2, inti2 = 1 and shoSortDone = 3, the select is SELECT CreditorDate2
                ' FROM Payment1H; and it runs on the main database. The next statement is ALTER
                ' TABLE Payment1H DROP COLUMN CreditorDate2; through WriteMain.
                For inti2 = 1 To shoArray
                    For shoSortDone = 1 To 4
                        ' The select comes first. If the column is already gone, the read throws
                        ' and the drop is skipped. Errors from the drop are swallowed by the same
                        ' empty Catch, so one failing name never stops the loop.
                        Try
                            m_strSQL = "SELECT " & strArrayField(inti2) & " FROM " & strArrayTable(inti) & strArrayWhichData(shoSortDone) & ";"
                            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                            If shoSortDone = 1 Or shoSortDone = 3 Then
                                ReadMain9()
                            End If
                            If shoSortDone = 2 Or shoSortDone = 4 Then
                                ReadHistory9()
                            End If
                            m_strSQL = "ALTER TABLE " & strArrayTable(inti) & strArrayWhichData(shoSortDone) & " DROP COLUMN " & strArrayField(inti2) & ";"
                            If shoSortDone = 1 Or shoSortDone = 3 Then
                                WriteMain()
                            End If
                            If shoSortDone = 2 Or shoSortDone = 4 Then
                                WriteHistory()
                            End If
                        Catch exC As Exception
                        End Try
                        ' m_shoStatusBar is a form-level counter that every step in this method
                        ' advances. It wraps to 0 once it passes m_shoBarMax, because setting
                        ' ProgressBar.Value above its Maximum raises an exception.
                        m_shoStatusBar = m_shoStatusBar + 1
                        If m_shoStatusBar > m_shoBarMax Then
                            m_shoStatusBar = 0
                        End If
                        ProgressBar1.Value = m_shoStatusBar
                        ProgressBar1.Refresh()
                        ' The wait cursor is set again on every tick, because processing messages
                        ' through DoEvents can bring back the normal cursor. DoEvents also lets
                        ' the form repaint during the long run.
                        Cursor.Current = Cursors.WaitCursor
                        Application.DoEvents()
                    Next shoSortDone
                Next inti2
            Next inti
        End If
        If p_shoBrisanixSeeLine = 1 Then
            ' When p_shoBrisanixSeeLine is 1, the label shows the source line reached, taken the
            ' same way as m_strErrorLine.
            LblPanelLabel.Text = "This can take a while. Please be patient ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            Application.DoEvents()
        End If
        ' Garnishments step, guarded by its own marker in DBChanges1. When the marker select
        ' throws, AnswerReceived is probed on Garnishments in the main and history databases and
        ' added as a yes/no column where it is missing. The marker is written afterwards.
        Try
            m_strSQL = "SELECT AnswerReceived02172016 FROM DBChanges1;"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            ReadMain4()
        Catch ex As Exception
            ' A loop from 1 to 2 uses only the base table name. Value 1 sends the probe and the
            ' ALTER to the main database, and value 2 sends them to the history database. The
            ' tests for 3 and 4 do not come into play with this range.
            For shoSortDone = 1 To 2
                Try
                    m_strSQL = "SELECT AnswerReceived FROM Garnishments;"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    If shoSortDone = 1 Or shoSortDone = 3 Then
                        ReadMain8()
                    End If
                    If shoSortDone = 2 Or shoSortDone = 4 Then
                        ReadHistory8()
                    End If
                Catch
                    'Operation is valid
                    m_strSQL = "ALTER TABLE Garnishments ADD COLUMN AnswerReceived yesno;"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    ' This ALTER runs inside a Catch block, so an exception from WriteMain or
                    ' WriteHistory here is not caught again. It ends this step and leaves the
                    ' method.
                    If shoSortDone = 1 Or shoSortDone = 3 Then
                        WriteMain()
                    End If
                    If shoSortDone = 2 Or shoSortDone = 4 Then
                        WriteHistory()
                    End If
                End Try
                m_shoStatusBar = m_shoStatusBar + 1
                If m_shoStatusBar > m_shoBarMax Then
                    m_shoStatusBar = 0
                End If
                ProgressBar1.Value = m_shoStatusBar
                ProgressBar1.Refresh()
                Cursor.Current = Cursors.WaitCursor
                Application.DoEvents()
            Next shoSortDone
            ' The marker is written only to the main database, after both Garnishments tables were
            ' checked. It is added even when the column already existed in both, so the probe loop
            ' does not run again.
            m_strSQL = "ALTER TABLE DBChanges1 ADD COLUMN AnswerReceived02172016 char(1);"
            WriteMain()
        End Try
        m_shoStatusBar = m_shoStatusBar + 1
        If m_shoStatusBar > m_shoBarMax Then
            m_shoStatusBar = 0
        End If
        ProgressBar1.Value = m_shoStatusBar
        ProgressBar1.Refresh()
        Cursor.Current = Cursors.WaitCursor
        Application.DoEvents()
        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "This can take a while. Please be patient ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            Application.DoEvents()
        End If
        ' ChargeOJC step. When the marker is absent, the 32 yes/no columns ChargeOJC01 to
        ' ChargeOJC32 are probed on each of the four Expenses combinations, 128 probes in all, and
        ' each missing one is added. The marker is written afterwards.
        Try
            m_strSQL = "SELECT ChargeOJC02172016 FROM DBChanges1;"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            ReadMain4()
        Catch ex As Exception
            For inti = 1 To 32
                ' A 0 is put in front and the right two characters are kept, which pads the number
                ' to two digits. For example, inti = 7 gives 07 and stays '07', while inti = 12
                ' gives '012' and becomes '12'.
                strWhichField = "0" & Trim(inti)
                strWhichField = Microsoft.VisualBasic.Right(strWhichField, 2)
                For shoSortDone = 1 To 4
                    Try
                        ' With shoSortDone = 4 and strWhichField = '07', this reads ChargeOJC07
                        ' from ExpensesH through ReadHistory8. If that read throws, the column is
                        ' added to ExpensesH in the history database.
                        m_strSQL = "SELECT ChargeOJC" & strWhichField & " FROM Expenses" & strArrayWhichData(shoSortDone) & ";"
                        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        If shoSortDone = 1 Or shoSortDone = 3 Then
                            ReadMain8()
                        End If
                        If shoSortDone = 2 Or shoSortDone = 4 Then
                            ReadHistory8()
                        End If
                    Catch
                        'Operation is valid
                        m_strSQL = "ALTER TABLE Expenses" & strArrayWhichData(shoSortDone) & " ADD COLUMN ChargeOJC" & strWhichField & " yesno;"
                        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        If shoSortDone = 1 Or shoSortDone = 3 Then
                            WriteMain()
                        End If
                        If shoSortDone = 2 Or shoSortDone = 4 Then
                            WriteHistory()
                        End If
                    End Try
                    m_shoStatusBar = m_shoStatusBar + 1
                    If m_shoStatusBar > m_shoBarMax Then
                        m_shoStatusBar = 0
                    End If
                    ProgressBar1.Value = m_shoStatusBar
                    ProgressBar1.Refresh()
                    Cursor.Current = Cursors.WaitCursor
                    Application.DoEvents()
                Next shoSortDone
            Next inti
            m_strSQL = "ALTER TABLE DBChanges1 ADD COLUMN ChargeOJC02172016 char(1);"
            WriteMain()
        End Try
        m_shoStatusBar = m_shoStatusBar + 1
        If m_shoStatusBar > m_shoBarMax Then
            m_shoStatusBar = 0
        End If
        ProgressBar1.Value = m_shoStatusBar
        ProgressBar1.Refresh()
        Cursor.Current = Cursors.WaitCursor
        Application.DoEvents()
        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "This can take a while. Please be patient ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            Application.DoEvents()
        End If
        ' NoBillOJC has no marker, so this probe runs on every call. An ALTER follows only for the
        ' combinations where the select throws, and the column is added as yes/no.
        For shoSortDone = 1 To 4
            Try
                m_strSQL = "SELECT NoBillOJC FROM Expenses" & strArrayWhichData(shoSortDone) & ";"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                If shoSortDone = 1 Or shoSortDone = 3 Then
                    ReadMain5()
                End If
                If shoSortDone = 2 Or shoSortDone = 4 Then
                    ReadHistory5()
                End If
            Catch
                'Operation is valid
                m_strSQL = "ALTER TABLE Expenses" & strArrayWhichData(shoSortDone) & " ADD COLUMN NoBillOJC yesno;"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                If shoSortDone = 1 Or shoSortDone = 3 Then
                    WriteMain()
                End If
                If shoSortDone = 2 Or shoSortDone = 4 Then
                    WriteHistory()
                End If
            End Try
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then
                m_shoStatusBar = 0
            End If
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
        Next shoSortDone
        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "This can take a while. Please be patient ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            Application.DoEvents()
        End If
        ' The same probe-then-add step for a second yes/no column, NoBillOJC2, on the four
        ' Expenses combinations.
        For shoSortDone = 1 To 4
            Try
                m_strSQL = "SELECT NoBillOJC2 FROM Expenses" & strArrayWhichData(shoSortDone) & ";"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                If shoSortDone = 1 Or shoSortDone = 3 Then
                    ReadMain5()
                End If
                If shoSortDone = 2 Or shoSortDone = 4 Then
                    ReadHistory5()
                End If
            Catch
                'Operation is valid
                m_strSQL = "ALTER TABLE Expenses" & strArrayWhichData(shoSortDone) & " ADD COLUMN NoBillOJC2 yesno;"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                If shoSortDone = 1 Or shoSortDone = 3 Then
                    WriteMain()
                End If
                If shoSortDone = 2 Or shoSortDone = 4 Then
                    WriteHistory()
                End If
            End Try
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then
                m_shoStatusBar = 0
            End If
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
        Next shoSortDone
        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "This can take a while. Please be patient ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            Application.DoEvents()
        End If
        ' TotalChargeExpenses is added as a Currency column on each Expenses combination where
        ' selecting it fails.
        For shoSortDone = 1 To 4
            Try
                m_strSQL = "SELECT TotalChargeExpenses FROM Expenses" & strArrayWhichData(shoSortDone) & ";"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                If shoSortDone = 1 Or shoSortDone = 3 Then
                    ReadMain5()
                End If
                If shoSortDone = 2 Or shoSortDone = 4 Then
                    ReadHistory5()
                End If
            Catch
                'Operation is valid
                m_strSQL = "ALTER TABLE Expenses" & strArrayWhichData(shoSortDone) & " ADD COLUMN TotalChargeExpenses Currency;"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                If shoSortDone = 1 Or shoSortDone = 3 Then
                    WriteMain()
                End If
                If shoSortDone = 2 Or shoSortDone = 4 Then
                    WriteHistory()
                End If
            End Try
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then
                m_shoStatusBar = 0
            End If
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
        Next shoSortDone
        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "This can take a while. Please be patient ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            Application.DoEvents()
        End If
        ' TotalChargeExpensesPaid is a second Currency column on the same four tables, probed
        ' through ReadMain5 and ReadHistory5 like the steps before it.
        For shoSortDone = 1 To 4
            Try
                m_strSQL = "SELECT TotalChargeExpensesPaid FROM Expenses" & strArrayWhichData(shoSortDone) & ";"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                If shoSortDone = 1 Or shoSortDone = 3 Then
                    ReadMain5()
                End If
                If shoSortDone = 2 Or shoSortDone = 4 Then
                    ReadHistory5()
                End If
            Catch
                'Operation is valid
                m_strSQL = "ALTER TABLE Expenses" & strArrayWhichData(shoSortDone) & " ADD COLUMN TotalChargeExpensesPaid Currency;"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                If shoSortDone = 1 Or shoSortDone = 3 Then
                    WriteMain()
                End If
                If shoSortDone = 2 Or shoSortDone = 4 Then
                    WriteHistory()
                End If
            End Try
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then
                m_shoStatusBar = 0
            End If
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
        Next shoSortDone
        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "This can take a while. Please be patient ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            Application.DoEvents()
        End If
        ' ActiveMotion is added as a yes/no column to Judgment and JudgmentH on both databases
        ' wherever it is missing.
        For shoSortDone = 1 To 4
            Try
                m_strSQL = "SELECT ActiveMotion FROM Judgment" & strArrayWhichData(shoSortDone) & ";"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                If shoSortDone = 1 Or shoSortDone = 3 Then
                    ReadMain5()
                End If
                If shoSortDone = 2 Or shoSortDone = 4 Then
                    ReadHistory5()
                End If
            Catch
                'Operation is valid
                m_strSQL = "ALTER TABLE Judgment" & strArrayWhichData(shoSortDone) & " ADD COLUMN ActiveMotion yesno;"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                If shoSortDone = 1 Or shoSortDone = 3 Then
                    WriteMain()
                End If
                If shoSortDone = 2 Or shoSortDone = 4 Then
                    WriteHistory()
                End If
            End Try
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then
                m_shoStatusBar = 0
            End If
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
        Next shoSortDone
        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "This can take a while. Please be patient ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            Application.DoEvents()
        End If
        ' POELocates setup on the main and history databases. The AutoNumber probe stands in for
        ' the whole table: when it fails, the table is created with its fixed columns and the 45
        ' numbered columns are added one by one. AutoNumber itself is added by the next loop, so
        ' on a new database both loops take their Catch.
        For shoSortDone = 1 To 2
            Try
                m_strSQL = "SELECT AutoNumber FROM POELocates;"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                If shoSortDone = 1 Or shoSortDone = 3 Then
                    ReadMain3()
                End If
                If shoSortDone = 2 Or shoSortDone = 4 Then
                    ReadHistory5()
                End If
            Catch
                'Operation is valid
                m_strSQL = "CREATE TABLE POELocates (" & "RecordID Char(25)"
                ' NumberofDays, ExtraNumber, DaysOnList, NumberOnList and MinNumber are char
                ' columns. This is why the seeded rows further down store their numbers as quoted
                ' text such as '45'.
                m_strSQL = m_strSQL & ", OnlineID char(34)"
                m_strSQL = m_strSQL & ", RecordStamp DateTime"
                m_strSQL = m_strSQL & ", LocateName char(30)"
                m_strSQL = m_strSQL & ", NumberofDays char(4)"
                m_strSQL = m_strSQL & ", NoUsePaidList yesno"
                m_strSQL = m_strSQL & ", NoUseOnOther yesno"
                m_strSQL = m_strSQL & ", NeedSSN yesno"
                m_strSQL = m_strSQL & ", TypePOE yesno"
                m_strSQL = m_strSQL & ", TypeBank yesno"
                m_strSQL = m_strSQL & ", TypeSkip yesno"
                m_strSQL = m_strSQL & ", DoCollection yesno"
                m_strSQL = m_strSQL & ", DoJudgment yesno"
                m_strSQL = m_strSQL & ", ExtraNumber char(2)"
                m_strSQL = m_strSQL & ", ExtraName char(15)"
                m_strSQL = m_strSQL & ", DaysOnList char(3)"
                m_strSQL = m_strSQL & ", NumberOnList char(5)"
                m_strSQL = m_strSQL & ", MinNumber char(5)"
                m_strSQL = m_strSQL & ");"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                If shoSortDone = 1 Or shoSortDone = 3 Then
                    WriteMain()
                End If
                If shoSortDone = 2 Or shoSortDone = 4 Then
                    WriteHistory()
                End If
                ' Each numbered column is added in its own Try, so a column that already exists
                ' fails on its own and the rest are still added. AvailableName01 to
                ' AvailableName15 are char(25).
                For inti = 1 To 15
                    strWhichField = "0" & Trim(inti)
                    strWhichField = Microsoft.VisualBasic.Right(strWhichField, 2)
                    Try
                        m_strSQL = "ALTER TABLE POELocates ADD COLUMN AvailableName" & strWhichField & " char(25);"
                        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        If shoSortDone = 1 Or shoSortDone = 3 Then
                            WriteMain()
                        End If
                        If shoSortDone = 2 Or shoSortDone = 4 Then
                            WriteHistory()
                        End If
                    Catch
                        'Operation is valid
                    End Try
                    m_shoStatusBar = m_shoStatusBar + 1
                    If m_shoStatusBar > m_shoBarMax Then
                        m_shoStatusBar = 0
                    End If
                    ProgressBar1.Value = m_shoStatusBar
                    ProgressBar1.Refresh()
                    Cursor.Current = Cursors.WaitCursor
                    Application.DoEvents()
                Next inti
                ' MyFieldName01 to MyFieldName15 follow, also as char(25). They take the same
                ' two-digit suffixes as the AvailableName columns.
                For inti = 1 To 15
                    strWhichField = "0" & Trim(inti)
                    strWhichField = Microsoft.VisualBasic.Right(strWhichField, 2)
                    Try
                        m_strSQL = "ALTER TABLE POELocates ADD COLUMN MyFieldName" & strWhichField & " char(25);"
                        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        If shoSortDone = 1 Or shoSortDone = 3 Then
                            WriteMain()
                        End If
                        If shoSortDone = 2 Or shoSortDone = 4 Then
                            WriteHistory()
                        End If
                    Catch
                        'Operation is valid
                    End Try
                    m_shoStatusBar = m_shoStatusBar + 1
                    If m_shoStatusBar > m_shoBarMax Then
                        m_shoStatusBar = 0
                    End If
                    ProgressBar1.Value = m_shoStatusBar
                    ProgressBar1.Refresh()
                    Cursor.Current = Cursors.WaitCursor
                    Application.DoEvents()
                Next inti
                ' MyOrder01 to MyOrder15 are char(2). That width holds values up to two digits,
                ' such as '11' in the seeded rows.
                For inti = 1 To 15
                    strWhichField = "0" & Trim(inti)
                    strWhichField = Microsoft.VisualBasic.Right(strWhichField, 2)
                    Try
                        m_strSQL = "ALTER TABLE POELocates ADD COLUMN MyOrder" & strWhichField & " char(2);"
                        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        If shoSortDone = 1 Or shoSortDone = 3 Then
                            WriteMain()
                        End If
                        If shoSortDone = 2 Or shoSortDone = 4 Then
                            WriteHistory()
                        End If
                    Catch
                        'Operation is valid
                    End Try
                    m_shoStatusBar = m_shoStatusBar + 1
                    If m_shoStatusBar > m_shoBarMax Then
                        m_shoStatusBar = 0
                    End If
                    ProgressBar1.Value = m_shoStatusBar
                    ProgressBar1.Refresh()
                    Cursor.Current = Cursors.WaitCursor
                    Application.DoEvents()
                Next inti
            End Try
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then
                m_shoStatusBar = 0
            End If
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
        Next shoSortDone
        ' Adds AutoNumber as a COUNTER column with a primary-key constraint. Once AutoNumber
        ' exists, the probe in the previous loop succeeds, so later calls skip the CREATE TABLE
        ' and the 45 column additions.
        For shoSortDone = 1 To 2
            Try
                m_strSQL = "SELECT AutoNumber FROM POELocates;"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                If shoSortDone = 1 Or shoSortDone = 3 Then
                    ReadMain3()
                End If
                If shoSortDone = 2 Or shoSortDone = 4 Then
                    ReadHistory5()
                End If
            Catch
                'Operation is valid
                m_strSQL = "ALTER TABLE POELocates ADD COLUMN AutoNumber COUNTER CONSTRAINT"
                m_strSQL = m_strSQL & " AutoNumber PRIMARY KEY;"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                If shoSortDone = 1 Or shoSortDone = 3 Then
                    WriteMain()
                End If
                If shoSortDone = 2 Or shoSortDone = 4 Then
                    WriteHistory()
                End If
            End Try
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then
                m_shoStatusBar = 0
            End If
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
        Next shoSortDone
        ' Remarks is a memo column. It holds the multi-line text that the seeded POELocates rows
        ' below write.
        For shoSortDone = 1 To 2
            Try
                m_strSQL = "SELECT Remarks FROM POELocates;"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                If shoSortDone = 1 Or shoSortDone = 3 Then
                    ReadMain8()
                End If
                If shoSortDone = 2 Or shoSortDone = 4 Then
                    ReadHistory8()
                End If
            Catch
                'Operation is valid
                m_strSQL = "ALTER TABLE POELocates ADD COLUMN Remarks memo;"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                If shoSortDone = 1 Or shoSortDone = 3 Then
                    WriteMain()
                End If
                If shoSortDone = 2 Or shoSortDone = 4 Then
                    WriteHistory()
                End If
            End Try
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then
                m_shoStatusBar = 0
            End If
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
        Next shoSortDone
        ' NeedAddress is the last column named in the seeded-row inserts further down, so it has
        ' to exist before that step runs.
        For shoSortDone = 1 To 2
            Try
                m_strSQL = "SELECT NeedAddress FROM POELocates;"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                If shoSortDone = 1 Or shoSortDone = 3 Then
                    ReadMain8()
                End If
                If shoSortDone = 2 Or shoSortDone = 4 Then
                    ReadHistory8()
                End If
            Catch
                'Operation is valid
                m_strSQL = "ALTER TABLE POELocates ADD COLUMN NeedAddress yesno;"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                If shoSortDone = 1 Or shoSortDone = 3 Then
                    WriteMain()
                End If
                If shoSortDone = 2 Or shoSortDone = 4 Then
                    WriteHistory()
                End If
            End Try
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then
                m_shoStatusBar = 0
            End If
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
        Next shoSortDone
        ' SearchDates is created in the same way, with RecordID, IDNumber and LocateRI as char(25)
        ' and five DateTime columns. Its AutoNumber is added by the next loop.
        For shoSortDone = 1 To 2
            Try
                m_strSQL = "SELECT AutoNumber FROM SearchDates;"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                If shoSortDone = 1 Or shoSortDone = 3 Then
                    ReadMain3()
                End If
                If shoSortDone = 2 Or shoSortDone = 4 Then
                    ReadHistory5()
                End If
            Catch
                'Operation is valid
                m_strSQL = "CREATE TABLE SearchDates (" & "RecordID Char(25)"
                m_strSQL = m_strSQL & ", OnlineID char(34)"
                m_strSQL = m_strSQL & ", RecordStamp DateTime"
                m_strSQL = m_strSQL & ", IDNumber char(25)"
                m_strSQL = m_strSQL & ", TodayDate DateTime"
                m_strSQL = m_strSQL & ", LocateRI char(25)"
                m_strSQL = m_strSQL & ", LocateDate DateTime"
                m_strSQL = m_strSQL & ", LocateExpireDate DateTime"
                m_strSQL = m_strSQL & ", NextSearchDate DateTime"
                m_strSQL = m_strSQL & ");"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                If shoSortDone = 1 Or shoSortDone = 3 Then
                    WriteMain()
                End If
                If shoSortDone = 2 Or shoSortDone = 4 Then
                    WriteHistory()
                End If
            End Try
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then
                m_shoStatusBar = 0
            End If
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
        Next shoSortDone
        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "This can take a while. Please be patient ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            Application.DoEvents()
        End If
        ' Gives SearchDates the same COUNTER primary key, on the main database and then the
        ' history database, only where the probe throws.
        For shoSortDone = 1 To 2
            Try
                m_strSQL = "SELECT AutoNumber FROM SearchDates;"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                If shoSortDone = 1 Or shoSortDone = 3 Then
                    ReadMain3()
                End If
                If shoSortDone = 2 Or shoSortDone = 4 Then
                    ReadHistory5()
                End If
            Catch
                'Operation is valid
                m_strSQL = "ALTER TABLE SearchDates ADD COLUMN AutoNumber COUNTER CONSTRAINT"
                m_strSQL = m_strSQL & " AutoNumber PRIMARY KEY;"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                If shoSortDone = 1 Or shoSortDone = 3 Then
                    WriteMain()
                End If
                If shoSortDone = 2 Or shoSortDone = 4 Then
                    WriteHistory()
                End If
            End Try
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then
                m_shoStatusBar = 0
            End If
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
        Next shoSortDone
        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "This can take a while. Please be patient ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            Application.DoEvents()
        End If
        ' Removals from Debtors reverse the probe. A successful select leads to the DROP, while a
        ' failing select means the column is already gone, and the empty Catch skips it.
        For shoSortDone = 1 To 4
            Try
                m_strSQL = "SELECT SubPrimeDate FROM Debtors" & strArrayWhichData(shoSortDone) & ";"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                If shoSortDone = 1 Or shoSortDone = 3 Then
                    ReadMain5()
                End If
                If shoSortDone = 2 Or shoSortDone = 4 Then
                    ReadHistory5()
                End If
                m_strSQL = "ALTER TABLE Debtors" & strArrayWhichData(shoSortDone) & " DROP COLUMN SubPrimeDate;"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                If shoSortDone = 1 Or shoSortDone = 3 Then
                    WriteMain()
                End If
                If shoSortDone = 2 Or shoSortDone = 4 Then
                    WriteHistory()
                End If
            Catch
                'Operation is valid
            End Try
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then
                m_shoStatusBar = 0
            End If
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
        Next shoSortDone
        ' SubPrimeDate2 is removed in the same way from all four Debtors combinations.
        ' Combinations where it is already gone are skipped.
        For shoSortDone = 1 To 4
            Try
                m_strSQL = "SELECT SubPrimeDate2 FROM Debtors" & strArrayWhichData(shoSortDone) & ";"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                If shoSortDone = 1 Or shoSortDone = 3 Then
                    ReadMain5()
                End If
                If shoSortDone = 2 Or shoSortDone = 4 Then
                    ReadHistory5()
                End If
                m_strSQL = "ALTER TABLE Debtors" & strArrayWhichData(shoSortDone) & " DROP COLUMN SubPrimeDate2;"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                If shoSortDone = 1 Or shoSortDone = 3 Then
                    WriteMain()
                End If
                If shoSortDone = 2 Or shoSortDone = 4 Then
                    WriteHistory()
                End If
            Catch
                'Operation is valid
            End Try
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then
                m_shoStatusBar = 0
            End If
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
        Next shoSortDone
        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "This can take a while. Please be patient ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            Application.DoEvents()
        End If
        ' With shoSortDone = 2, this reads SubSearchDate from Debtors through ReadHistory8. If the
        ' read succeeds, ALTER TABLE Debtors DROP COLUMN SubSearchDate; runs through WriteHistory.
        For shoSortDone = 1 To 4
            Try
                m_strSQL = "SELECT SubSearchDate FROM Debtors" & strArrayWhichData(shoSortDone) & ";"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                If shoSortDone = 1 Or shoSortDone = 3 Then
                    ReadMain8()
                End If
                If shoSortDone = 2 Or shoSortDone = 4 Then
                    ReadHistory8()
                End If
                m_strSQL = "ALTER TABLE Debtors" & strArrayWhichData(shoSortDone) & " DROP COLUMN SubSearchDate;"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                If shoSortDone = 1 Or shoSortDone = 3 Then
                    WriteMain()
                End If
                If shoSortDone = 2 Or shoSortDone = 4 Then
                    WriteHistory()
                End If
            Catch
                'Operation is valid
            End Try
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then
                m_shoStatusBar = 0
            End If
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
        Next shoSortDone
        ' SubSearchDate2 follows with the same read-then-drop pair on each combination.
        For shoSortDone = 1 To 4
            Try
                m_strSQL = "SELECT SubSearchDate2 FROM Debtors" & strArrayWhichData(shoSortDone) & ";"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                If shoSortDone = 1 Or shoSortDone = 3 Then
                    ReadMain8()
                End If
                If shoSortDone = 2 Or shoSortDone = 4 Then
                    ReadHistory8()
                End If
                m_strSQL = "ALTER TABLE Debtors" & strArrayWhichData(shoSortDone) & " DROP COLUMN SubSearchDate2;"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                If shoSortDone = 1 Or shoSortDone = 3 Then
                    WriteMain()
                End If
                If shoSortDone = 2 Or shoSortDone = 4 Then
                    WriteHistory()
                End If
            Catch
                'Operation is valid
            End Try
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then
                m_shoStatusBar = 0
            End If
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
        Next shoSortDone
        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "This can take a while. Please be patient ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            Application.DoEvents()
        End If
        ' DoSubPrime is probed through ReadMain8 or ReadHistory8 and dropped wherever it is still
        ' present.
        For shoSortDone = 1 To 4
            Try
                m_strSQL = "SELECT DoSubPrime FROM Debtors" & strArrayWhichData(shoSortDone) & ";"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                If shoSortDone = 1 Or shoSortDone = 3 Then
                    ReadMain8()
                End If
                If shoSortDone = 2 Or shoSortDone = 4 Then
                    ReadHistory8()
                End If
                m_strSQL = "ALTER TABLE Debtors" & strArrayWhichData(shoSortDone) & " DROP COLUMN DoSubPrime;"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                If shoSortDone = 1 Or shoSortDone = 3 Then
                    WriteMain()
                End If
                If shoSortDone = 2 Or shoSortDone = 4 Then
                    WriteHistory()
                End If
            Catch
                'Operation is valid
            End Try
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then
                m_shoStatusBar = 0
            End If
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
        Next shoSortDone
        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "This can take a while. Please be patient ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            Application.DoEvents()
        End If
        ' DoSubPrime2 is removed in the same way, but its probe runs through ReadMain5 and
        ' ReadHistory5.
        For shoSortDone = 1 To 4
            Try
                m_strSQL = "SELECT DoSubPrime2 FROM Debtors" & strArrayWhichData(shoSortDone) & ";"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                If shoSortDone = 1 Or shoSortDone = 3 Then
                    ReadMain5()
                End If
                If shoSortDone = 2 Or shoSortDone = 4 Then
                    ReadHistory5()
                End If
                m_strSQL = "ALTER TABLE Debtors" & strArrayWhichData(shoSortDone) & " DROP COLUMN DoSubPrime2;"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                If shoSortDone = 1 Or shoSortDone = 3 Then
                    WriteMain()
                End If
                If shoSortDone = 2 Or shoSortDone = 4 Then
                    WriteHistory()
                End If
            Catch
                'Operation is valid
            End Try
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then
                m_shoStatusBar = 0
            End If
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
        Next shoSortDone
        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "This can take a while. Please be patient ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            Application.DoEvents()
        End If
        ' strWhichNumber comes from Trim and is not zero-padded, so the names run ESearchDate1 to
        ' ESearchDate4 rather than using two-digit suffixes.
        Dim strWhichNumber As String
        For shoSortDone = 1 To 4
            ' Three column families for each of the numbers 1 to 4, on each of the four
            ' combinations, give 48 probe-and-drop pairs. Each pair has its own Try and its own
            ' progress tick.
            For inti2 = 1 To 4
                strWhichNumber = Trim(inti2)
                Try
                    m_strSQL = "SELECT ESearchDate" & strWhichNumber & " FROM Debtors" & strArrayWhichData(shoSortDone) & ";"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    If shoSortDone = 1 Or shoSortDone = 3 Then
                        ReadMain8()
                    End If
                    If shoSortDone = 2 Or shoSortDone = 4 Then
                        ReadHistory8()
                    End If
                    m_strSQL = "ALTER TABLE Debtors" & strArrayWhichData(shoSortDone) & " DROP COLUMN ESearchDate" & strWhichNumber & ";"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    If shoSortDone = 1 Or shoSortDone = 3 Then
                        WriteMain()
                    End If
                    If shoSortDone = 2 Or shoSortDone = 4 Then
                        WriteHistory()
                    End If
                Catch
                    'Operation is valid
                End Try
                m_shoStatusBar = m_shoStatusBar + 1
                If m_shoStatusBar > m_shoBarMax Then
                    m_shoStatusBar = 0
                End If
                ProgressBar1.Value = m_shoStatusBar
                ProgressBar1.Refresh()
                Cursor.Current = Cursors.WaitCursor
                Application.DoEvents()
                ' EResultsDate with the same number is dropped next, independently of whether the
                ' ESearchDate drop succeeded.
                Try
                    m_strSQL = "SELECT EResultsDate" & strWhichNumber & " FROM Debtors" & strArrayWhichData(shoSortDone) & ";"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    If shoSortDone = 1 Or shoSortDone = 3 Then
                        ReadMain8()
                    End If
                    If shoSortDone = 2 Or shoSortDone = 4 Then
                        ReadHistory8()
                    End If
                    m_strSQL = "ALTER TABLE Debtors" & strArrayWhichData(shoSortDone) & " DROP COLUMN EResultsDate" & strWhichNumber & ";"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    If shoSortDone = 1 Or shoSortDone = 3 Then
                        WriteMain()
                    End If
                    If shoSortDone = 2 Or shoSortDone = 4 Then
                        WriteHistory()
                    End If
                Catch
                    'Operation is valid
                End Try
                m_shoStatusBar = m_shoStatusBar + 1
                If m_shoStatusBar > m_shoBarMax Then
                    m_shoStatusBar = 0
                End If
                ProgressBar1.Value = m_shoStatusBar
                ProgressBar1.Refresh()
                Cursor.Current = Cursors.WaitCursor
                Application.DoEvents()
                ' DoEmployment with the same number completes the three families for this value of
                ' inti2.
                Try
                    m_strSQL = "SELECT DoEmployment" & strWhichNumber & " FROM Debtors" & strArrayWhichData(shoSortDone) & ";"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    If shoSortDone = 1 Or shoSortDone = 3 Then
                        ReadMain8()
                    End If
                    If shoSortDone = 2 Or shoSortDone = 4 Then
                        ReadHistory8()
                    End If
                    m_strSQL = "ALTER TABLE Debtors" & strArrayWhichData(shoSortDone) & " DROP COLUMN DoEmployment" & strWhichNumber & ";"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    If shoSortDone = 1 Or shoSortDone = 3 Then
                        WriteMain()
                    End If
                    If shoSortDone = 2 Or shoSortDone = 4 Then
                        WriteHistory()
                    End If
                Catch
                    'Operation is valid
                End Try
                m_shoStatusBar = m_shoStatusBar + 1
                If m_shoStatusBar > m_shoBarMax Then
                    m_shoStatusBar = 0
                End If
                ProgressBar1.Value = m_shoStatusBar
                ProgressBar1.Refresh()
                Cursor.Current = Cursors.WaitCursor
                Application.DoEvents()
            Next inti2
        Next shoSortDone
        ' DranoRenPaidSearches is dropped only when selecting its AutoNumber column fails. A table
        ' that has that column is kept as it is.
        For shoSortDone = 1 To 2
            Try
                m_strSQL = "SELECT AutoNumber FROM DranoRenPaidSearches;"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                If shoSortDone = 1 Or shoSortDone = 3 Then
                    ReadMain8()
                End If
                If shoSortDone = 2 Or shoSortDone = 4 Then
                    ReadHistory8()
                End If
            Catch
                'Operation is valid
                If shoSortDone = 1 Or shoSortDone = 3 Then
                    ' The same DROP TABLE statement is sent to the main database or the history
                    ' database, depending on shoSortDone.
                    m_strSQL = "DROP TABLE DranoRenPaidSearches;"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    WriteMain()
                End If
                If shoSortDone = 2 Or shoSortDone = 4 Then
                    m_strSQL = "DROP TABLE DranoRenPaidSearches;"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    WriteHistory()
                End If
            End Try
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then
                m_shoStatusBar = 0
            End If
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
        Next shoSortDone
        ' DoSearches is removed from every Debtors combination where selecting it still succeeds.
        For shoSortDone = 1 To 4
            Try
                m_strSQL = "SELECT DoSearches FROM Debtors" & strArrayWhichData(shoSortDone) & ";"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                If shoSortDone = 1 Or shoSortDone = 3 Then
                    ReadMain8()
                End If
                If shoSortDone = 2 Or shoSortDone = 4 Then
                    ReadHistory8()
                End If
                m_strSQL = "ALTER TABLE Debtors" & strArrayWhichData(shoSortDone) & " DROP COLUMN DoSearches;"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                If shoSortDone = 1 Or shoSortDone = 3 Then
                    WriteMain()
                End If
                If shoSortDone = 2 Or shoSortDone = 4 Then
                    WriteHistory()
                End If
            Catch
                'Operation is valid
            End Try
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then
                m_shoStatusBar = 0
            End If
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
        Next shoSortDone
        ' NoDoBankSearches is added as YesNo to each Debtors combination where it is missing. The
        ' next step does the same for NoDoPOESearches.
        For shoSortDone = 1 To 4
            Try
                m_strSQL = "SELECT NoDoBankSearches FROM Debtors" & strArrayWhichData(shoSortDone) & ";"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                If shoSortDone = 1 Or shoSortDone = 3 Then
                    ReadMain8()
                End If
                If shoSortDone = 2 Or shoSortDone = 4 Then
                    ReadHistory8()
                End If
            Catch
                'Operation is valid
                m_strSQL = "ALTER TABLE Debtors" & strArrayWhichData(shoSortDone) & " ADD COLUMN NoDoBankSearches YesNo;"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                If shoSortDone = 1 Or shoSortDone = 3 Then
                    WriteMain()
                End If
                If shoSortDone = 2 Or shoSortDone = 4 Then
                    WriteHistory()
                End If
            End Try
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then
                m_shoStatusBar = 0
            End If
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
        Next shoSortDone
        For shoSortDone = 1 To 4
            Try
                m_strSQL = "SELECT NoDoPOESearches FROM Debtors" & strArrayWhichData(shoSortDone) & ";"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                If shoSortDone = 1 Or shoSortDone = 3 Then
                    ReadMain8()
                End If
                If shoSortDone = 2 Or shoSortDone = 4 Then
                    ReadHistory8()
                End If
            Catch
                'Operation is valid
                m_strSQL = "ALTER TABLE Debtors" & strArrayWhichData(shoSortDone) & " ADD COLUMN NoDoPOESearches YesNo;"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                If shoSortDone = 1 Or shoSortDone = 3 Then
                    WriteMain()
                End If
                If shoSortDone = 2 Or shoSortDone = 4 Then
                    WriteHistory()
                End If
            End Try
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then
                m_shoStatusBar = 0
            End If
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
        Next shoSortDone
        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "This can take a while. Please be patient ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            Application.DoEvents()
        End If
        ' strPhoneNumber holds the text written to Remarks for each seeded POELocates row.
        Dim strPhoneNumber As String
        ' POLocate step, guarded by its marker in DBChanges1. Four POELocates rows are seeded for
        ' this company, each only when no row with its fixed RecordID and this OnlineID exists.
        ' The marker is added afterwards.
        Try
            m_strSQL = "SELECT POLocate02172016 FROM DBChanges1;"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            ReadMain4()
        Catch ex As Exception
            'insert new records if not there
            Dim strRecordID As String
            strRecordID = "211201653059PM12M9"
            ' The RecordID literal is the same in every database, so the existence test pairs it
            ' with this company's OnlineID and reads the result from m_recSelectMain8.
            m_strSQL = "SELECT AutoNumber FROM POELocates WHERE RecordID = '" & strRecordID & "' AND OnlineID = '" & p_strCompanyID & "';"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            ReadMain8()
            Dim strLocateName As String
            If m_recSelectMain8.Rows.Count = 0 Then
                strLocateName = "The Work Number - POE"
                ' The column list is built in the same order as the values: 17 fixed columns, then
                ' AvailableName01 to 15, MyFieldName01 to 15, MyOrder01 to 15, and finally Remarks
                ' and NeedAddress, 64 columns in all. Adding or moving a value without matching
                ' its column shifts every value after it.
                m_strSQL = "INSERT INTO POELocates ("
                m_strSQL = m_strSQL & "RecordID, OnlineID, LocateName,"
                m_strSQL = m_strSQL & " NumberofDays, NoUsePaidList, NoUseOnOther,"
                m_strSQL = m_strSQL & " NeedSSN, TypePOE, TypeBank, TypeSkip,"
                m_strSQL = m_strSQL & " DoCollection, DoJudgment, ExtraNumber,"
                m_strSQL = m_strSQL & " ExtraName, DaysOnList, NumberOnList, MinNumber,"
                For inti = 1 To 15
                    strWhichField = "0" & Trim(inti)
                    strWhichField = Microsoft.VisualBasic.Right(strWhichField, 2)
                    m_strSQL = m_strSQL & " AvailableName" & strWhichField & ","
                Next inti
                For inti = 1 To 15
                    strWhichField = "0" & Trim(inti)
                    strWhichField = Microsoft.VisualBasic.Right(strWhichField, 2)
                    m_strSQL = m_strSQL & " MyFieldName" & strWhichField & ","
                Next inti
                For inti = 1 To 15
                    strWhichField = "0" & Trim(inti)
                    strWhichField = Microsoft.VisualBasic.Right(strWhichField, 2)
                    m_strSQL = m_strSQL & " MyOrder" & strWhichField & ","
                Next inti
                m_strSQL = m_strSQL & " Remarks, NeedAddress"
                m_strSQL = m_strSQL & ") VALUES ("
                m_strSQL = m_strSQL & "'" & strRecordID & "'"
                m_strSQL = m_strSQL & ", '" & p_strCompanyID & "'"
                m_strSQL = m_strSQL & ", '" & strLocateName & "'"
                m_strSQL = m_strSQL & ", '" & "0" & "'"
                ' These eight Booleans fill NoUsePaidList, NoUseOnOther, NeedSSN, TypePOE,
                ' TypeBank, TypeSkip, DoCollection and DoJudgment, in that order. The
                ' concatenation writes them as the words True and False, without quotes.
                m_strSQL = m_strSQL & ", " & True
                m_strSQL = m_strSQL & ", " & True
                m_strSQL = m_strSQL & ", " & True
                m_strSQL = m_strSQL & ", " & True
                m_strSQL = m_strSQL & ", " & False
                m_strSQL = m_strSQL & ", " & False
                m_strSQL = m_strSQL & ", " & False
                m_strSQL = m_strSQL & ", " & True
                ' ExtraNumber '0', ExtraName 'Extra', DaysOnList '0', NumberOnList '999' and
                ' MinNumber '1' follow, all as quoted text.
                m_strSQL = m_strSQL & ", '" & "0" & "'"
                m_strSQL = m_strSQL & ", '" & "Extra" & "'"
                m_strSQL = m_strSQL & ", '" & "0" & "'"
                m_strSQL = m_strSQL & ", '" & "999" & "'"
                m_strSQL = m_strSQL & ", '" & "1" & "'"
                ' The next fifteen values fill AvailableName01 to AvailableName15. The last three
                ' of them are empty strings.
                m_strSQL = m_strSQL & ", '" & "FlowThrough" & "'"
                m_strSQL = m_strSQL & ", '" & "FullName" & "'"
                m_strSQL = m_strSQL & ", '" & "Last_Name" & "'"
                m_strSQL = m_strSQL & ", '" & "First_Middle_Name" & "'"
                m_strSQL = m_strSQL & ", '" & "Address" & "'"
                m_strSQL = m_strSQL & ", '" & "City" & "'"
                m_strSQL = m_strSQL & ", '" & "State" & "'"
                m_strSQL = m_strSQL & ", '" & "Zip_Code" & "'"
                m_strSQL = m_strSQL & ", '" & "SSN" & "'"
                m_strSQL = m_strSQL & ", '" & "DOB" & "'"
                m_strSQL = m_strSQL & ", '" & "Phone_1" & "'"
                m_strSQL = m_strSQL & ", '" & "Phone_2" & "'"
                m_strSQL = m_strSQL & ", '" & "" & "'"
                m_strSQL = m_strSQL & ", '" & "" & "'"
                m_strSQL = m_strSQL & ", '" & "" & "'"
                ' MyFieldName01 to MyFieldName03 are SSN, FlowThrough and FullName. The twelve
                ' empty strings that follow fill MyFieldName04 to MyFieldName15.
                m_strSQL = m_strSQL & ", '" & "SSN" & "'"
                m_strSQL = m_strSQL & ", '" & "FlowThrough" & "'"
                m_strSQL = m_strSQL & ", '" & "FullName" & "'"
                For inti = 1 To 12
                    m_strSQL = m_strSQL & ", '" & "" & "'"
                Next inti
                ' The MyOrder values pair with the MyFieldName values by position: SSN gets 9,
                ' FlowThrough gets 1 and FullName gets 2. MyOrder04 to MyOrder15 stay empty.
                m_strSQL = m_strSQL & ", '" & "9" & "'"
                m_strSQL = m_strSQL & ", '" & "1" & "'"
                m_strSQL = m_strSQL & ", '" & "2" & "'"
                For inti = 1 To 12
                    m_strSQL = m_strSQL & ", '" & "" & "'"
                Next inti
                ' The vbCrLf breaks are embedded directly in the quoted value, and the memo column
                ' Remarks keeps them as line breaks.
                strPhoneNumber = "http://www.theworknumber.com/" & vbCrLf & "Batch website:" & vbCrLf & "http://batver.theworknumber.com"
                m_strSQL = m_strSQL & ", '" & strPhoneNumber & "'"
                ' NeedAddress is False for this first row.
                m_strSQL = m_strSQL & ", " & False
                m_strSQL = m_strSQL & ");"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                WriteMain()
            End If
            ' The progress bar advances whether or not the row was inserted, so each of the four
            ' checks moves it by one tick.
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then
                m_shoStatusBar = 0
            End If
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
            'insert new records if not there
            strRecordID = "211201654900PM12M9"
            ' The second row uses the same column list with NumberofDays '45', ExtraNumber '3',
            ' DaysOnList '40' and NumberOnList '100'.
            m_strSQL = "SELECT AutoNumber FROM POELocates WHERE RecordID = '" & strRecordID & "' AND OnlineID = '" & p_strCompanyID & "';"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            ReadMain8()
            If m_recSelectMain8.Rows.Count = 0 Then
                strLocateName = "IDI - POE"
                m_strSQL = "INSERT INTO POELocates ("
                m_strSQL = m_strSQL & "RecordID, OnlineID, LocateName,"
                m_strSQL = m_strSQL & " NumberofDays, NoUsePaidList, NoUseOnOther,"
                m_strSQL = m_strSQL & " NeedSSN, TypePOE, TypeBank, TypeSkip,"
                m_strSQL = m_strSQL & " DoCollection, DoJudgment, ExtraNumber,"
                m_strSQL = m_strSQL & " ExtraName, DaysOnList, NumberOnList, MinNumber,"
                For inti = 1 To 15
                    strWhichField = "0" & Trim(inti)
                    strWhichField = Microsoft.VisualBasic.Right(strWhichField, 2)
                    m_strSQL = m_strSQL & " AvailableName" & strWhichField & ","
                Next inti
                For inti = 1 To 15
                    strWhichField = "0" & Trim(inti)
                    strWhichField = Microsoft.VisualBasic.Right(strWhichField, 2)
                    m_strSQL = m_strSQL & " MyFieldName" & strWhichField & ","
                Next inti
                For inti = 1 To 15
                    strWhichField = "0" & Trim(inti)
                    strWhichField = Microsoft.VisualBasic.Right(strWhichField, 2)
                    m_strSQL = m_strSQL & " MyOrder" & strWhichField & ","
                Next inti
                m_strSQL = m_strSQL & " Remarks, NeedAddress"
                m_strSQL = m_strSQL & ") VALUES ("
                m_strSQL = m_strSQL & "'" & strRecordID & "'"
                m_strSQL = m_strSQL & ", '" & p_strCompanyID & "'"
                m_strSQL = m_strSQL & ", '" & strLocateName & "'"
                m_strSQL = m_strSQL & ", '" & "45" & "'"
                m_strSQL = m_strSQL & ", " & True
                m_strSQL = m_strSQL & ", " & True
                m_strSQL = m_strSQL & ", " & True
                m_strSQL = m_strSQL & ", " & True
                m_strSQL = m_strSQL & ", " & False
                m_strSQL = m_strSQL & ", " & False
                m_strSQL = m_strSQL & ", " & False
                m_strSQL = m_strSQL & ", " & True
                m_strSQL = m_strSQL & ", '" & "3" & "'"
                m_strSQL = m_strSQL & ", '" & "Extra" & "'"
                m_strSQL = m_strSQL & ", '" & "40" & "'"
                m_strSQL = m_strSQL & ", '" & "100" & "'"
                m_strSQL = m_strSQL & ", '" & "1" & "'"
                m_strSQL = m_strSQL & ", '" & "FlowThrough" & "'"
                m_strSQL = m_strSQL & ", '" & "Full_Name" & "'"
                m_strSQL = m_strSQL & ", '" & "Last_Name" & "'"
                m_strSQL = m_strSQL & ", '" & "First_Middle_Name" & "'"
                m_strSQL = m_strSQL & ", '" & "Address" & "'"
                m_strSQL = m_strSQL & ", '" & "City" & "'"
                m_strSQL = m_strSQL & ", '" & "State" & "'"
                m_strSQL = m_strSQL & ", '" & "Zip_Code" & "'"
                m_strSQL = m_strSQL & ", '" & "SSN" & "'"
                m_strSQL = m_strSQL & ", '" & "DOB" & "'"
                m_strSQL = m_strSQL & ", '" & "Phone_1" & "'"
                m_strSQL = m_strSQL & ", '" & "Phone_2" & "'"
                m_strSQL = m_strSQL & ", '" & "" & "'"
                m_strSQL = m_strSQL & ", '" & "" & "'"
                m_strSQL = m_strSQL & ", '" & "" & "'"
                ' Ten MyFieldName values are set, from FlowThrough to DOB, and five are left
                ' empty. MyOrder gives them 1, 3, 4, 5, 6, 7, 8, 9, 11 and 10 by position, so
                ' Phone_1 gets 11 and DOB gets 10.
                m_strSQL = m_strSQL & ", '" & "FlowThrough" & "'"
                m_strSQL = m_strSQL & ", '" & "Last_Name" & "'"
                m_strSQL = m_strSQL & ", '" & "First_Middle_Name" & "'"
                m_strSQL = m_strSQL & ", '" & "Address" & "'"
                m_strSQL = m_strSQL & ", '" & "City" & "'"
                m_strSQL = m_strSQL & ", '" & "State" & "'"
                m_strSQL = m_strSQL & ", '" & "Zip_Code" & "'"
                m_strSQL = m_strSQL & ", '" & "SSN" & "'"
                m_strSQL = m_strSQL & ", '" & "Phone_1" & "'"
                m_strSQL = m_strSQL & ", '" & "DOB" & "'"
                For inti = 1 To 5
                    m_strSQL = m_strSQL & ", '" & "" & "'"
                Next inti
                m_strSQL = m_strSQL & ", '" & "1" & "'"
                m_strSQL = m_strSQL & ", '" & "3" & "'"
                m_strSQL = m_strSQL & ", '" & "4" & "'"
                m_strSQL = m_strSQL & ", '" & "5" & "'"
                m_strSQL = m_strSQL & ", '" & "6" & "'"
                m_strSQL = m_strSQL & ", '" & "7" & "'"
                m_strSQL = m_strSQL & ", '" & "8" & "'"
                m_strSQL = m_strSQL & ", '" & "9" & "'"
                m_strSQL = m_strSQL & ", '" & "11" & "'"
                m_strSQL = m_strSQL & ", '" & "10" & "'"
                For inti = 1 To 5
                    m_strSQL = m_strSQL & ", '" & "" & "'"
                Next inti
                strPhoneNumber = "http://ididata.com/" & vbCrLf & "Need to convert to a text document (Tab Delimited)" & vbCrLf & "Requires FTP upload software set up by IDI (Core FTP)"
                m_strSQL = m_strSQL & ", '" & strPhoneNumber & "'"
                ' Among the four seeded rows, only this one sets NeedAddress to True.
                m_strSQL = m_strSQL & ", " & True
                m_strSQL = m_strSQL & ");"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                WriteMain()
            End If
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then
                m_shoStatusBar = 0
            End If
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
            'insert new records if not there
            strRecordID = "211201655356PM12M9"
            ' The third row, again checked by its fixed RecordID together with this company's
            ' OnlineID before it is inserted.
            m_strSQL = "SELECT AutoNumber FROM POELocates WHERE RecordID = '" & strRecordID & "' AND OnlineID = '" & p_strCompanyID & "';"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            ReadMain8()
            If m_recSelectMain8.Rows.Count = 0 Then
                strLocateName = "TLO - POE"
                m_strSQL = "INSERT INTO POELocates ("
                m_strSQL = m_strSQL & "RecordID, OnlineID, LocateName,"
                m_strSQL = m_strSQL & " NumberofDays, NoUsePaidList, NoUseOnOther,"
                m_strSQL = m_strSQL & " NeedSSN, TypePOE, TypeBank, TypeSkip,"
                m_strSQL = m_strSQL & " DoCollection, DoJudgment, ExtraNumber,"
                m_strSQL = m_strSQL & " ExtraName, DaysOnList, NumberOnList, MinNumber,"
                For inti = 1 To 15
                    strWhichField = "0" & Trim(inti)
                    strWhichField = Microsoft.VisualBasic.Right(strWhichField, 2)
                    m_strSQL = m_strSQL & " AvailableName" & strWhichField & ","
                Next inti
                For inti = 1 To 15
                    strWhichField = "0" & Trim(inti)
                    strWhichField = Microsoft.VisualBasic.Right(strWhichField, 2)
                    m_strSQL = m_strSQL & " MyFieldName" & strWhichField & ","
                Next inti
                For inti = 1 To 15
                    strWhichField = "0" & Trim(inti)
                    strWhichField = Microsoft.VisualBasic.Right(strWhichField, 2)
                    m_strSQL = m_strSQL & " MyOrder" & strWhichField & ","
                Next inti
                m_strSQL = m_strSQL & " Remarks, NeedAddress"
                m_strSQL = m_strSQL & ") VALUES ("
                m_strSQL = m_strSQL & "'" & strRecordID & "'"
                m_strSQL = m_strSQL & ", '" & p_strCompanyID & "'"
                m_strSQL = m_strSQL & ", '" & strLocateName & "'"
                m_strSQL = m_strSQL & ", '" & "45" & "'"
                m_strSQL = m_strSQL & ", " & True
                m_strSQL = m_strSQL & ", " & True
                m_strSQL = m_strSQL & ", " & True
                m_strSQL = m_strSQL & ", " & True
                m_strSQL = m_strSQL & ", " & False
                m_strSQL = m_strSQL & ", " & False
                m_strSQL = m_strSQL & ", " & False
                m_strSQL = m_strSQL & ", " & True
                ' This row sets ExtraNumber to '67'. Its other settings match the second row.
                m_strSQL = m_strSQL & ", '" & "67" & "'"
                m_strSQL = m_strSQL & ", '" & "Extra" & "'"
                m_strSQL = m_strSQL & ", '" & "40" & "'"
                m_strSQL = m_strSQL & ", '" & "100" & "'"
                m_strSQL = m_strSQL & ", '" & "1" & "'"
                m_strSQL = m_strSQL & ", '" & "RecordID" & "'"
                m_strSQL = m_strSQL & ", '" & "Full_Name" & "'"
                m_strSQL = m_strSQL & ", '" & "LastName" & "'"
                m_strSQL = m_strSQL & ", '" & "FirstName" & "'"
                m_strSQL = m_strSQL & ", '" & "Address" & "'"
                m_strSQL = m_strSQL & ", '" & "City" & "'"
                m_strSQL = m_strSQL & ", '" & "State" & "'"
                m_strSQL = m_strSQL & ", '" & "Zip" & "'"
                m_strSQL = m_strSQL & ", '" & "SSN" & "'"
                m_strSQL = m_strSQL & ", '" & "DOB" & "'"
                m_strSQL = m_strSQL & ", '" & "Phone_1" & "'"
                m_strSQL = m_strSQL & ", '" & "Phone_2" & "'"
                m_strSQL = m_strSQL & ", '" & "" & "'"
                m_strSQL = m_strSQL & ", '" & "" & "'"
                m_strSQL = m_strSQL & ", '" & "" & "'"
                ' Nine MyFieldName values, from RecordID to DOB, pair with the orders 1, 9, 4, 3,
                ' 5, 6, 7, 8 and 10. So SSN gets 9, FirstName 4 and LastName 3. Six entries of
                ' each list stay empty.
                m_strSQL = m_strSQL & ", '" & "RecordID" & "'"
                m_strSQL = m_strSQL & ", '" & "SSN" & "'"
                m_strSQL = m_strSQL & ", '" & "FirstName" & "'"
                m_strSQL = m_strSQL & ", '" & "LastName" & "'"
                m_strSQL = m_strSQL & ", '" & "Address" & "'"
                m_strSQL = m_strSQL & ", '" & "City" & "'"
                m_strSQL = m_strSQL & ", '" & "State" & "'"
                m_strSQL = m_strSQL & ", '" & "Zip" & "'"
                m_strSQL = m_strSQL & ", '" & "DOB" & "'"
                For inti = 1 To 6
                    m_strSQL = m_strSQL & ", '" & "" & "'"
                Next inti
                m_strSQL = m_strSQL & ", '" & "1" & "'"
                m_strSQL = m_strSQL & ", '" & "9" & "'"
                m_strSQL = m_strSQL & ", '" & "4" & "'"
                m_strSQL = m_strSQL & ", '" & "3" & "'"
                m_strSQL = m_strSQL & ", '" & "5" & "'"
                m_strSQL = m_strSQL & ", '" & "6" & "'"
                m_strSQL = m_strSQL & ", '" & "7" & "'"
                m_strSQL = m_strSQL & ", '" & "8" & "'"
                m_strSQL = m_strSQL & ", '" & "10" & "'"
                For inti = 1 To 6
                    m_strSQL = m_strSQL & ", '" & "" & "'"
                Next inti
                strPhoneNumber = "https://www.tlo.com/" & vbCrLf & "Format: CSV" & vbCrLf & "Tier123 in file name" & vbCrLf & "On website - My Account - FileRepo" & vbCrLf & "Requires 67 Extra Fields in spreadsheet"
                m_strSQL = m_strSQL & ", '" & strPhoneNumber & "'"
                m_strSQL = m_strSQL & ", " & False
                m_strSQL = m_strSQL & ");"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                WriteMain()
            End If
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then
                m_shoStatusBar = 0
            End If
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
            strRecordID = "211201655617PM12M9"
            ' The fourth row, with ExtraNumber '0' and the same list settings as the third row.
            m_strSQL = "SELECT AutoNumber FROM POELocates WHERE RecordID = '" & strRecordID & "' AND OnlineID = '" & p_strCompanyID & "';"
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            ReadMain8()
            If m_recSelectMain8.Rows.Count = 0 Then
                strLocateName = "One Click - POE"
                m_strSQL = "INSERT INTO POELocates ("
                m_strSQL = m_strSQL & "RecordID, OnlineID, LocateName,"
                m_strSQL = m_strSQL & " NumberofDays, NoUsePaidList, NoUseOnOther,"
                m_strSQL = m_strSQL & " NeedSSN, TypePOE, TypeBank, TypeSkip,"
                m_strSQL = m_strSQL & " DoCollection, DoJudgment, ExtraNumber,"
                m_strSQL = m_strSQL & " ExtraName, DaysOnList, NumberOnList, MinNumber,"
                For inti = 1 To 15
                    strWhichField = "0" & Trim(inti)
                    strWhichField = Microsoft.VisualBasic.Right(strWhichField, 2)
                    m_strSQL = m_strSQL & " AvailableName" & strWhichField & ","
                Next inti
                For inti = 1 To 15
                    strWhichField = "0" & Trim(inti)
                    strWhichField = Microsoft.VisualBasic.Right(strWhichField, 2)
                    m_strSQL = m_strSQL & " MyFieldName" & strWhichField & ","
                Next inti
                For inti = 1 To 15
                    strWhichField = "0" & Trim(inti)
                    strWhichField = Microsoft.VisualBasic.Right(strWhichField, 2)
                    m_strSQL = m_strSQL & " MyOrder" & strWhichField & ","
                Next inti
                m_strSQL = m_strSQL & " Remarks, NeedAddress"
                m_strSQL = m_strSQL & ") VALUES ("
                m_strSQL = m_strSQL & "'" & strRecordID & "'"
                m_strSQL = m_strSQL & ", '" & p_strCompanyID & "'"
                m_strSQL = m_strSQL & ", '" & strLocateName & "'"
                m_strSQL = m_strSQL & ", '" & "45" & "'"
                m_strSQL = m_strSQL & ", " & True
                m_strSQL = m_strSQL & ", " & True
                m_strSQL = m_strSQL & ", " & True
                m_strSQL = m_strSQL & ", " & True
                m_strSQL = m_strSQL & ", " & False
                m_strSQL = m_strSQL & ", " & False
                m_strSQL = m_strSQL & ", " & False
                m_strSQL = m_strSQL & ", " & True
                m_strSQL = m_strSQL & ", '" & "0" & "'"
                m_strSQL = m_strSQL & ", '" & "Extra" & "'"
                m_strSQL = m_strSQL & ", '" & "40" & "'"
                m_strSQL = m_strSQL & ", '" & "100" & "'"
                m_strSQL = m_strSQL & ", '" & "1" & "'"
                m_strSQL = m_strSQL & ", '" & "RecordNo" & "'"
                m_strSQL = m_strSQL & ", '" & "Full_Name" & "'"
                m_strSQL = m_strSQL & ", '" & "LastName" & "'"
                m_strSQL = m_strSQL & ", '" & "FirstName" & "'"
                m_strSQL = m_strSQL & ", '" & "Address" & "'"
                m_strSQL = m_strSQL & ", '" & "City" & "'"
                m_strSQL = m_strSQL & ", '" & "State" & "'"
                m_strSQL = m_strSQL & ", '" & "Zip" & "'"
                m_strSQL = m_strSQL & ", '" & "SSN" & "'"
                m_strSQL = m_strSQL & ", '" & "DOB" & "'"
                m_strSQL = m_strSQL & ", '" & "Phone_1" & "'"
                m_strSQL = m_strSQL & ", '" & "Phone_2" & "'"
                m_strSQL = m_strSQL & ", '" & "" & "'"
                m_strSQL = m_strSQL & ", '" & "" & "'"
                m_strSQL = m_strSQL & ", '" & "" & "'"
                ' Eight MyFieldName values, from RecordNo to Zip, pair with the orders 1, 9, 3, 4,
                ' 5, 6, 7 and 8. Seven entries of each list stay empty.
                m_strSQL = m_strSQL & ", '" & "RecordNo" & "'"
                m_strSQL = m_strSQL & ", '" & "SSN" & "'"
                m_strSQL = m_strSQL & ", '" & "LastName" & "'"
                m_strSQL = m_strSQL & ", '" & "FirstName" & "'"
                m_strSQL = m_strSQL & ", '" & "Address" & "'"
                m_strSQL = m_strSQL & ", '" & "City" & "'"
                m_strSQL = m_strSQL & ", '" & "State" & "'"
                m_strSQL = m_strSQL & ", '" & "Zip" & "'"
                For inti = 1 To 7
                    m_strSQL = m_strSQL & ", '" & "" & "'"
                Next inti
                m_strSQL = m_strSQL & ", '" & "1" & "'"
                m_strSQL = m_strSQL & ", '" & "9" & "'"
                m_strSQL = m_strSQL & ", '" & "3" & "'"
                m_strSQL = m_strSQL & ", '" & "4" & "'"
                m_strSQL = m_strSQL & ", '" & "5" & "'"
                m_strSQL = m_strSQL & ", '" & "6" & "'"
                m_strSQL = m_strSQL & ", '" & "7" & "'"
                m_strSQL = m_strSQL & ", '" & "8" & "'"
                For inti = 1 To 7
                    m_strSQL = m_strSQL & ", '" & "" & "'"
                Next inti
                strPhoneNumber = "www.oneclick -Data.com" & vbCrLf & "File Format : xls" & vbCrLf & "Tier123 in file name"
                m_strSQL = m_strSQL & ", '" & strPhoneNumber & "'"
                m_strSQL = m_strSQL & ", " & False
                m_strSQL = m_strSQL & ");"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                WriteMain()
            End If
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then
                m_shoStatusBar = 0
            End If
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
            ' The marker is added after all four checks, whether or not any row was inserted, and
            ' only to the main database.
            m_strSQL = "ALTER TABLE DBChanges1 ADD COLUMN POLocate02172016 char(1);"
            WriteMain()
        End Try
        m_shoStatusBar = m_shoStatusBar + 1
        If m_shoStatusBar > m_shoBarMax Then
            m_shoStatusBar = 0
        End If
        ProgressBar1.Value = m_shoStatusBar
        ProgressBar1.Refresh()
        Cursor.Current = Cursors.WaitCursor
        Application.DoEvents()
        ' Motions is created on the main and history databases when its AutoNumber probe fails. It
        ' gets AccountNumber, five MotionDate columns, LastWorkedDate, MotionStartDate,
        ' MotionNotes and a MotionActive flag. The next loop adds AutoNumber.
        For shoSortDone = 1 To 2
            Try
                m_strSQL = "SELECT AutoNumber FROM Motions;"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                If shoSortDone = 1 Or shoSortDone = 3 Then
                    ReadMain3()
                End If
                If shoSortDone = 2 Or shoSortDone = 4 Then
                    ReadHistory5()
                End If
            Catch
                'Operation is valid
                m_strSQL = "CREATE TABLE Motions (AccountNumber Char(30)"
                m_strSQL = m_strSQL & ", OnlineID char(34)"
                m_strSQL = m_strSQL & ", RecordID char(25)"
                m_strSQL = m_strSQL & ", RecordStamp DateTime"
                m_strSQL = m_strSQL & ", MotionName char(35)"
                m_strSQL = m_strSQL & ", MotionDate1 DateTime"
                m_strSQL = m_strSQL & ", MotionDate2 DateTime"
                m_strSQL = m_strSQL & ", MotionDate3 DateTime"
                m_strSQL = m_strSQL & ", MotionDate4 DateTime"
                m_strSQL = m_strSQL & ", MotionDate5 DateTime"
                m_strSQL = m_strSQL & ", LastWorkedDate DateTime"
                m_strSQL = m_strSQL & ", MotionStartDate DateTime"
                m_strSQL = m_strSQL & ", MotionNotes memo"
                m_strSQL = m_strSQL & ", MotionActive yesno"
                m_strSQL = m_strSQL & ");"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                If shoSortDone = 1 Or shoSortDone = 3 Then
                    WriteMain()
                End If
                If shoSortDone = 2 Or shoSortDone = 4 Then
                    WriteHistory()
                End If
            End Try
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then
                m_shoStatusBar = 0
            End If
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
        Next shoSortDone
        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "This can take a while. Please be patient ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            Application.DoEvents()
        End If
        ' Gives Motions its COUNTER primary key. After that, the probe above succeeds on later
        ' calls and the CREATE TABLE is skipped.
        For shoSortDone = 1 To 2
            Try
                m_strSQL = "SELECT AutoNumber FROM Motions;"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                If shoSortDone = 1 Or shoSortDone = 3 Then
                    ReadMain3()
                End If
                If shoSortDone = 2 Or shoSortDone = 4 Then
                    ReadHistory5()
                End If
            Catch
                'Operation is valid
                m_strSQL = "ALTER TABLE Motions ADD COLUMN AutoNumber COUNTER CONSTRAINT"
                m_strSQL = m_strSQL & " AutoNumber PRIMARY KEY;"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                If shoSortDone = 1 Or shoSortDone = 3 Then
                    WriteMain()
                End If
                If shoSortDone = 2 Or shoSortDone = 4 Then
                    WriteHistory()
                End If
            End Try
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then
                m_shoStatusBar = 0
            End If
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
        Next shoSortDone
        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "This can take a while. Please be patient ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            Application.DoEvents()
        End If
        ' MotionTypes is created with a MotionName and five char(15) date-name columns, again
        ' followed by a separate AutoNumber step.
        For shoSortDone = 1 To 2
            Try
                m_strSQL = "SELECT AutoNumber FROM MotionTypes;"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                If shoSortDone = 1 Or shoSortDone = 3 Then
                    ReadMain3()
                End If
                If shoSortDone = 2 Or shoSortDone = 4 Then
                    ReadHistory5()
                End If
            Catch
                'Operation is valid
                m_strSQL = "CREATE TABLE MotionTypes (OnlineID char(34)"
                m_strSQL = m_strSQL & ", RecordID char(25)"
                m_strSQL = m_strSQL & ", RecordStamp DateTime"
                m_strSQL = m_strSQL & ", MotionName char(35)"
                m_strSQL = m_strSQL & ", MotionDateName1 char(15)"
                m_strSQL = m_strSQL & ", MotionDateName2 char(15)"
                m_strSQL = m_strSQL & ", MotionDateName3 char(15)"
                m_strSQL = m_strSQL & ", MotionDateName4 char(15)"
                m_strSQL = m_strSQL & ", MotionDateName5 char(15)"
                m_strSQL = m_strSQL & ");"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                If shoSortDone = 1 Or shoSortDone = 3 Then
                    WriteMain()
                End If
                If shoSortDone = 2 Or shoSortDone = 4 Then
                    WriteHistory()
                End If
            End Try
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then
                m_shoStatusBar = 0
            End If
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
        Next shoSortDone
        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "This can take a while. Please be patient ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            Application.DoEvents()
        End If
        ' Adds the COUNTER primary key to MotionTypes on each database where selecting AutoNumber
        ' fails.
        For shoSortDone = 1 To 2
            Try
                m_strSQL = "SELECT AutoNumber FROM MotionTypes;"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                If shoSortDone = 1 Or shoSortDone = 3 Then
                    ReadMain3()
                End If
                If shoSortDone = 2 Or shoSortDone = 4 Then
                    ReadHistory5()
                End If
            Catch
                'Operation is valid
                m_strSQL = "ALTER TABLE MotionTypes ADD COLUMN AutoNumber COUNTER CONSTRAINT"
                m_strSQL = m_strSQL & " AutoNumber PRIMARY KEY;"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                If shoSortDone = 1 Or shoSortDone = 3 Then
                    WriteMain()
                End If
                If shoSortDone = 2 Or shoSortDone = 4 Then
                    WriteHistory()
                End If
            End Try
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then
                m_shoStatusBar = 0
            End If
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
        Next shoSortDone
        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "This can take a while. Please be patient ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            Application.DoEvents()
        End If
        ' GamePlan is added as a Memo column to the four Judgment combinations where it is
        ' missing.
        For shoSortDone = 1 To 4
            Try
                m_strSQL = "SELECT GamePlan FROM Judgment" & strArrayWhichData(shoSortDone) & ";"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                If shoSortDone = 1 Or shoSortDone = 3 Then
                    ReadMain8()
                End If
                If shoSortDone = 2 Or shoSortDone = 4 Then
                    ReadHistory8()
                End If
            Catch
                'Operation is valid
                m_strSQL = "ALTER TABLE Judgment" & strArrayWhichData(shoSortDone) & " ADD COLUMN GamePlan Memo;"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                If shoSortDone = 1 Or shoSortDone = 3 Then
                    WriteMain()
                End If
                If shoSortDone = 2 Or shoSortDone = 4 Then
                    WriteHistory()
                End If
            End Try
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then
                m_shoStatusBar = 0
            End If
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
        Next shoSortDone
        ' MotionTypeRI is added to Motions as char(25). The CREATE TABLE above does not include
        ' it, so a newly created Motions table always gets it from this step.
        For shoSortDone = 1 To 2
            Try
                m_strSQL = "SELECT MotionTypeRI FROM Motions;"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                If shoSortDone = 1 Or shoSortDone = 3 Then
                    ReadMain8()
                End If
                If shoSortDone = 2 Or shoSortDone = 4 Then
                    ReadHistory8()
                End If
            Catch
                'Operation is valid
                m_strSQL = "ALTER TABLE Motions ADD COLUMN MotionTypeRI char(25);"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                If shoSortDone = 1 Or shoSortDone = 3 Then
                    WriteMain()
                End If
                If shoSortDone = 2 Or shoSortDone = 4 Then
                    WriteHistory()
                End If
            End Try
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then
                m_shoStatusBar = 0
            End If
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
        Next shoSortDone
        ' Waterfall is created with OnlineID, RecordID, RecordStamp, two char(25) references and a
        ' memo WaterfallLocateName. Its AutoNumber follows in the next loop.
        For shoSortDone = 1 To 2
            Try
                m_strSQL = "SELECT AutoNumber FROM Waterfall;"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                If shoSortDone = 1 Or shoSortDone = 3 Then
                    ReadMain3()
                End If
                If shoSortDone = 2 Or shoSortDone = 4 Then
                    ReadHistory5()
                End If
            Catch
                'Operation is valid
                m_strSQL = "CREATE TABLE Waterfall (OnlineID char(34)"
                m_strSQL = m_strSQL & ", RecordID char(25)"
                m_strSQL = m_strSQL & ", RecordStamp DateTime"
                m_strSQL = m_strSQL & ", WaterfallPOELocatesRI char(25)"
                m_strSQL = m_strSQL & ", WaterfallLocateName memo"
                m_strSQL = m_strSQL & ", POELocatesRI char(25)"
                m_strSQL = m_strSQL & ");"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                If shoSortDone = 1 Or shoSortDone = 3 Then
                    WriteMain()
                End If
                If shoSortDone = 2 Or shoSortDone = 4 Then
                    WriteHistory()
                End If
            End Try
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then
                m_shoStatusBar = 0
            End If
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
        Next shoSortDone
        If p_shoBrisanixSeeLine = 1 Then
            LblPanelLabel.Text = "This can take a while. Please be patient ... " & New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            Application.DoEvents()
        End If
        ' Gives Waterfall its COUNTER primary key on each database where the probe throws.
        For shoSortDone = 1 To 2
            Try
                m_strSQL = "SELECT AutoNumber FROM Waterfall;"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                If shoSortDone = 1 Or shoSortDone = 3 Then
                    ReadMain3()
                End If
                If shoSortDone = 2 Or shoSortDone = 4 Then
                    ReadHistory5()
                End If
            Catch
                'Operation is valid
                m_strSQL = "ALTER TABLE Waterfall ADD COLUMN AutoNumber COUNTER CONSTRAINT"
                m_strSQL = m_strSQL & " AutoNumber PRIMARY KEY;"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                If shoSortDone = 1 Or shoSortDone = 3 Then
                    WriteMain()
                End If
                If shoSortDone = 2 Or shoSortDone = 4 Then
                    WriteHistory()
                End If
            End Try
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then
                m_shoStatusBar = 0
            End If
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
        Next shoSortDone
        ' Remarks is added as a memo column to Motions on the main and history databases where it
        ' is missing.
        For shoSortDone = 1 To 2
            Try
                m_strSQL = "SELECT Remarks FROM Motions;"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                If shoSortDone = 1 Or shoSortDone = 3 Then
                    ReadMain8()
                End If
                If shoSortDone = 2 Or shoSortDone = 4 Then
                    ReadHistory8()
                End If
            Catch
                'Operation is valid
                m_strSQL = "ALTER TABLE Motions ADD COLUMN Remarks memo;"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                If shoSortDone = 1 Or shoSortDone = 3 Then
                    WriteMain()
                End If
                If shoSortDone = 2 Or shoSortDone = 4 Then
                    WriteHistory()
                End If
            End Try
            m_shoStatusBar = m_shoStatusBar + 1
            If m_shoStatusBar > m_shoBarMax Then
                m_shoStatusBar = 0
            End If
            ProgressBar1.Value = m_shoStatusBar
            ProgressBar1.Refresh()
            Cursor.Current = Cursors.WaitCursor
            Application.DoEvents()
        Next shoSortDone
        ' Rebuilds DranoRenRI for linked company databases in slots 2 to 5, once per slot. A slot is
        ' skipped when its OnlineID is empty or when the marker DownRI plus the slot number
        ' already exists in DBChanges1 of the main database; slot 3, for example, uses DownRI3.
        ' The marker is added after both tables of that slot are done.
        p_shoDataBase = 2
        ' p_shoDataBase is a shared field used here as the loop counter and copied into
        ' m_shoUseDatabase. It is left at 6 when the loop ends.
        Do Until p_shoDataBase > 5
            ' The > "" test is true for any non-empty OnlineID, so empty slots are passed over
            ' with no reads or writes.
            If p_strOnlineID(p_shoDataBase) > "" Then
                Try
                    m_strSQL = "SELECT DownRI" & Trim(p_shoDataBase) & " FROM DBChanges1;"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    ' The DownRI marker is read from DBChanges1 in the main database, even though
                    ' the DranoRenRI rows below are written to the slot's own database.
                    ReadMain9()
                Catch
                    ' Reads every CreditorsPaid RecordID for the slot's company into m_recSelect6.
                    ' m_strWhichRead '6' and m_shoUseDatabase choose the reader and the database,
                    ' and m_shoUseLO for the slot is set to 0 first.
                    strWhichTable = "SELECT RecordID FROM CreditorsPaid WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                    m_shoUseLO(p_shoDataBase) = 0
                    m_strSQL = strWhichTable
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strWhichRead = "6"
                    m_shoUseDatabase = p_shoDataBase
                    ReadData()
                    ' The progress bar is rescaled to the row count. With three rows, the counter
                    ' goes 1, 2, 3 and reaches Maximum on the last row without wrapping. With no
                    ' rows, Maximum becomes 0 and the loop is skipped.
                    m_shoBarMax = m_recSelect6.Rows.Count
                    ProgressBar1.Minimum = 0
                    ProgressBar1.Value = 0
                    ProgressBar1.Maximum = m_shoBarMax
                    m_shoStatusBar = 0
                    If m_recSelect6.Rows.Count > 0 Then
                        'read each row returned
                        For inti = 0 To m_recSelect6.Rows.Count - 1
                            ' The label shows the step and the position within the rows, for
                            ' example Step 1 of 2 : Record 4 of 120.
                            LblPanelLabel.Text = "Setting Data Sync : " & "Step 1 of 2  :  Record " & (inti + 1) & " of " & m_recSelect6.Rows.Count
                            m_shoStatusBar = m_shoStatusBar + 1
                            If m_shoStatusBar > m_shoBarMax Then
                                m_shoStatusBar = 0
                            End If
                            ProgressBar1.Value = m_shoStatusBar
                            ProgressBar1.Refresh()
                            Cursor.Current = Cursors.WaitCursor
                            Application.DoEvents()

                            ' For each RecordID, the untagged DranoRenRI rows for that record,
                            ' OnlineID, this company as WhoFor and this table are deleted, and
                            ' then one new row is inserted. The result is one untagged row per
                            ' record. Rows whose Tagged is non-empty are kept beside it.
                            strWhichID = Trim(m_recSelect6.Rows(inti).Item("RecordID").ToString)
                            strTableName = "CreditorsPaid"
                            ' Tagged = '' OR Tagged IS NULL covers both empty forms, because in
                            ' SQL a comparison with an empty string does not match NULL.
                            strWhichTable = "DELETE FROM DranoRenRI"
                            strWhichTable = strWhichTable & " WHERE RecordID = '" & strWhichID & "'"
                            strWhichTable = strWhichTable & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                            strWhichTable = strWhichTable & " AND WhoFor = '" & p_strCompanyID & "'"
                            strWhichTable = strWhichTable & " AND WhichTable = '" & strTableName & "'"
                            strWhichTable = strWhichTable & " AND (Tagged = '' OR Tagged IS NULL);"
                            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                            m_strSQL = strWhichTable
                            m_shoUseDatabase = p_shoDataBase
                            ' m_shoUseDatabase is set again before each WriteData, so both the
                            ' delete and the insert reach the slot's database.
                            WriteData()

                            ' The new row names the slot's company as OnlineID and this company as
                            ' WhoFor. Without the delete just before it, every run would add
                            ' another untagged row for the same record.
                            strWhichTable = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                            strWhichTable = strWhichTable & ") VALUES ("
                            strWhichTable = strWhichTable & "'" & strWhichID & "'"
                            strWhichTable = strWhichTable & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                            strWhichTable = strWhichTable & ", '" & p_strCompanyID & "'"
                            strWhichTable = strWhichTable & ", '" & strTableName & "'"
                            strWhichTable = strWhichTable & ");"
                            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                            m_strSQL = strWhichTable
                            m_shoUseDatabase = p_shoDataBase
                            WriteData()
                        Next inti
                    End If
                    ' Step 2 repeats the same rebuild for OtherCreditors, reusing m_recSelect6 and
                    ' rescaling the progress bar to the new row count.
                    strWhichTable = "SELECT RecordID FROM OtherCreditors WHERE OnlineID = '" & p_strOnlineID(p_shoDataBase) & "';"
                    m_shoUseLO(p_shoDataBase) = 0
                    m_strSQL = strWhichTable
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strWhichRead = "6"
                    m_shoUseDatabase = p_shoDataBase
                    ReadData()
                    m_shoBarMax = m_recSelect6.Rows.Count
                    ProgressBar1.Minimum = 0
                    ProgressBar1.Value = 0
                    ProgressBar1.Maximum = m_shoBarMax
                    m_shoStatusBar = 0
                    If m_recSelect6.Rows.Count > 0 Then
                        'read each row returned
                        For inti = 0 To m_recSelect6.Rows.Count - 1
                            LblPanelLabel.Text = "Setting Data Sync : " & "Step 2 of 2  :  Record " & (inti + 1) & " of " & m_recSelect6.Rows.Count
                            m_shoStatusBar = m_shoStatusBar + 1
                            If m_shoStatusBar > m_shoBarMax Then
                                m_shoStatusBar = 0
                            End If
                            ProgressBar1.Value = m_shoStatusBar
                            ProgressBar1.Refresh()
                            Cursor.Current = Cursors.WaitCursor
                            Application.DoEvents()

                            strWhichID = Trim(m_recSelect6.Rows(inti).Item("RecordID").ToString)
                            strTableName = "OtherCreditors"
                            strWhichTable = "DELETE FROM DranoRenRI"
                            strWhichTable = strWhichTable & " WHERE RecordID = '" & strWhichID & "'"
                            strWhichTable = strWhichTable & " AND OnlineID = '" & p_strOnlineID(p_shoDataBase) & "'"
                            strWhichTable = strWhichTable & " AND WhoFor = '" & p_strCompanyID & "'"
                            strWhichTable = strWhichTable & " AND WhichTable = '" & strTableName & "'"
                            strWhichTable = strWhichTable & " AND (Tagged = '' OR Tagged IS NULL);"
                            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                            m_strSQL = strWhichTable
                            m_shoUseDatabase = p_shoDataBase
                            WriteData()

                            strWhichTable = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                            strWhichTable = strWhichTable & ") VALUES ("
                            strWhichTable = strWhichTable & "'" & strWhichID & "'"
                            strWhichTable = strWhichTable & ", '" & p_strOnlineID(p_shoDataBase) & "'"
                            strWhichTable = strWhichTable & ", '" & p_strCompanyID & "'"
                            strWhichTable = strWhichTable & ", '" & strTableName & "'"
                            strWhichTable = strWhichTable & ");"
                            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                            m_strSQL = strWhichTable
                            m_shoUseDatabase = p_shoDataBase
                            WriteData()
                        Next inti
                    End If
                    ' The marker is DownRI followed by the slot number, for example DownRI4, added
                    ' to the main database after both tables. A failure earlier in this Catch
                    ' leaves the marker absent, so the slot is rebuilt on the next call.
                    m_strSQL = "ALTER TABLE DBChanges1 ADD COLUMN DownRI" & Trim(p_shoDataBase) & " char(1);"
                    WriteMain()
                End Try
            End If
            p_shoDataBase = p_shoDataBase + 1
        Loop
        ' Final check for each linked slot against RPSUsers over the online connection. The
        ' company's creditorsnewstructure value must read true, compared without regard to case.
        For inti = 2 To 5
            If p_strOnlineID(inti) > "" Then
                strWhichTable = "SELECT creditorsnewstructure FROM RPSUsers WHERE CompanyID = '" & p_strOnlineID(inti) & "';"
                ' CheckInternet4 is called before the connection check. m_Connection4 is reopened
                ' only when it is closed or broken.
                CheckInternet4()
                If m_Connection4.State = ConnectionState.Closed Or m_Connection4.State = ConnectionState.Broken Then
                    GetConnection4()
                End If
                m_strSQL = strWhichTable
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strWhichRead = "1"
                ' m_strWhichRead is set to '1' before ReadDataRPS, and the answer is then read
                ' from the first row of m_recSelect1.
                ReadDataRPS()
                Dim strWhichAnswer As String
                ' When no row is returned for the CompanyID, the slot is left as it is. Only a
                ' returned row whose value is not true leads to the message.
                If m_recSelect1.Rows.Count > 0 Then
                    strWhichAnswer = Trim(m_recSelect1.Rows(0).Item("creditorsnewstructure").ToString)
                    ' UCase on both sides makes True, TRUE and true all match. Any other value,
                    ' including the empty text that ToString gives for a NULL, fails the check.
                    If UCase(strWhichAnswer) = UCase("true") Then
                        'creditors are integrated for you
                    Else
                        MsgBox("You need to update the main computer (server) for " & p_strOnlineName(inti) & " before you can login from this computer!", MsgBoxStyle.Critical)
                        ' Clearing the OnlineID makes the slot fail every later test of the form >
                        ' "", the same test used by the loops in this method.
                        p_strOnlineID(inti) = ""
                    End If
                End If
            End If
        Next inti

    End Sub
#End Region

End Class
