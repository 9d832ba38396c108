' Builds sync-tracking rows for the current database's OnlineID, but only when the Judgment table
' on the main connection has no row for that OnlineID. It then lists every account, table record
' and ID record under that OnlineID into DranoRenRI, DranoRenRI2 and DranoRenRIH. It finishes by
' writing one DranoRenWipe row. All database work goes through shared members: each call first
' sets m_strSQL and m_strErrorLine, plus m_strWhichRead for reads, and then calls ReadData,
' ReadDataW or WriteData. The results come back in m_recSelect1, m_recSelect6 or m_recSelectW.
' Panel3, LblPanelLabel and ProgressBar1 show progress, and the caller's progress-bar maximum is
' put back at the end.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Reflection.Emit
Imports System.Data.OleDb
Imports System.IO
Imports IWshRuntimeLibrary                       'add Com (Windows Script Host Object Model) reference under Projects
Imports System.Drawing.Printing
Partial Public Class FrmLogin
    Inherits System.Windows.Forms.Form

#Region "Declarations"

    '*** Constant/Variable Declarations go here

#End Region

#Region "Control declarations"
#End Region

#Region "Check for LO Database"

    ''' <summary>
    ''' Runs the whole setup in five steps: Judgment-related tables, three passes driven by table
    ''' lists, and an IDNumber pass. It ends with a wipe marker. The form's shared progress state is
    ''' changed throughout and reset on exit.
    ''' </summary>
    Private Sub CheckForLODatabase()

        Dim intCount1 As Long
        Dim intCount2 As Long
        Dim strDataRecord As String
        Dim strSQL As String
        Dim intCount3 As Long
        Dim intArraySize As Long
        ' Keeps the caller's bar maximum so it can be restored at the end, because each step below
        ' overwrites m_shoBarMax with its own row count.
        Dim shosaveBarMax As Short
        Dim intCount9 As Long
        Dim shoArraySize As Short
        Dim strWhichTable As String
        Dim strTableName As String
        ' Holds the table names read from the W connection's list tables. Slot 0 is never used,
        ' because the fill loops start at index 1 and the matching loops run from 1 to the row
        ' count.
        Dim strTable(100) As String

        'Save old progress bar
        'âââââââââââââââââââââ
        shosaveBarMax = m_shoBarMax

        ' Shows the panel that holds LblPanelLabel and ProgressBar1. It is left visible when the
        ' method returns.
        Panel3.Visible = True

        'Check if first time then must set Data Sync
        'âââââââââââââââââââââââââââââââââââââââââââ
        strSQL = "SELECT TOP 1 AutoNumber"
        strSQL = strSQL & " FROM Judgment"
        strSQL = strSQL & " WHERE OnlineID = '" & SqlText(p_strOnlineID(p_shoDataBase)) & "';"

        ' Reopens the main connection only when it is closed or broken, so an already open
        ' connection is reused.
        If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken _
                Then GetConnection()

        m_daDataAdapter = New OleDbDataAdapter(strSQL, m_Connection)

        ' Fill adds rows to an existing DataTable, so the table is cleared first. Otherwise rows
        ' from an earlier query would make the count below nonzero and the setup would be skipped.
        m_recSelectE.Clear()
        m_daDataAdapter.Fill(m_recSelectE)

        ' Setup runs only when no Judgment row has this OnlineID. If even one row exists, control
        ' jumps straight to the label and progress-bar restore.
        If m_recSelectE.Rows.Count = 0 Then

            'Get Judgment records and for each set up Data Sync
            'âââââââââââââââââââââââââââââââââââââââââââââââââââ
            strSQL = "SELECT AccountNumber"
            strSQL = strSQL & " FROM Judgment"
            strSQL = strSQL & " WHERE OnlineID = '" & SqlText(p_strOnlineID(p_shoDataBase)) & "';"
            m_strSQL = strSQL
            ' StackFrame(True) gives the file line number of this statement, which is kept with
            ' m_strSQL before the call. The value is 0 when no debug symbols are available.
            m_strErrorLine = CStr(New System.Diagnostics.StackTrace _
                (New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
            ' Read online, as in steps 2 to 5: the local Judgment table has just been found empty.
            m_shoUseLO(p_shoDataBase) = 0
            m_strWhichRead = "1"
            ReadData()

            ' The bar is sized to the number of accounts, so each account below moves it one tick.
            m_shoBarMax = m_recSelect1.Rows.Count
            ProgressBar1.Minimum = 0
            ProgressBar1.Value = 0
            ProgressBar1.Maximum = m_shoBarMax
            m_shoStatusBar = 0

            If m_recSelect1.Rows.Count > 0 Then

                ' Each account gets one delete and one insert per table, so 10 accounts produce 40
                ' inserts.
                For intCount9 = 0 To m_recSelect1.Rows.Count - 1

                    LblPanelLabel.Text = "Setting data Sync : Step 1 of 5 : Record " & intCount9 + 1 _
                        & " of " & m_recSelect1.Rows.Count

                    m_shoStatusBar = m_shoStatusBar + 1
                    ' Wraps the counter back to 0 instead of exceeding ProgressBar1.Maximum. For
                    ' example, with a maximum of 3, the values run 1, 2, 3 and then 0.
                    If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
                    ProgressBar1.Value = m_shoStatusBar
                    ProgressBar1.Refresh()
                    Cursor.Current = Cursors.WaitCursor
                    Application.DoEvents()

                    ' The account number is the RecordID for all four tables, so one account
                    ' yields four DranoRenRI rows.
                    strDataRecord = Trim(m_recSelect1.Rows(intCount9)("AccountNumber").ToString)

                    ' strWhichTable holds the account number here. Later steps reuse the same
                    ' variable for a table suffix and then for a table name.
                    strWhichTable = strDataRecord

                    'File all "Judgment" tables
                    'ââââââââââââââââââââââââââââ
                    For intCount2 = 1 To 4

                        ' Starts each pass with Payment1, then overrides by pass number: 2 gives
                        ' DefinedFields, 3 gives Expenses, and 4 gives Judgment.
                        strTableName = "Payment1"
                        If intCount2 = 2 Then strTableName = "DefinedFields"
                        If intCount2 = 3 Then strTableName = "Expenses"
                        If intCount2 = 4 Then strTableName = "Judgment"

                        ' Removes an earlier untagged row for the same key, so running this again
                        ' does not leave duplicate untagged rows. A row with any Tagged value is
                        ' kept, and the insert below adds a second row next to it. Unlike the
                        ' later deletes, this one does not filter on WhoFor.
                        strSQL = "DELETE FROM DranoRenRI"
                        strSQL = strSQL & " WHERE RecordID = '" & SqlText(strWhichTable) & "'"
                        strSQL = strSQL & " AND OnlineID = '" & SqlText(p_strOnlineID(p_shoDataBase)) & "'"
                        strSQL = strSQL & " AND WhichTable = '" & SqlText(strTableName) & "'"
                        strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                        m_strErrorLine = CStr(New System.Diagnostics.StackTrace _
                            (New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
                        m_strSQL = strSQL
                        WriteData()

                        ' Adds the tracking row with this account as RecordID, the current
                        ' OnlineID, and p_strCompanyID as WhoFor. Tagged is not set.
                        strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                        strSQL = strSQL & ") VALUES ("
                        strSQL = strSQL & "'" & SqlText(strWhichTable) & "'"
                        strSQL = strSQL & ", '" & SqlText(p_strOnlineID(p_shoDataBase)) & "'"
                        strSQL = strSQL & ", '" & SqlText(p_strCompanyID) & "'"
                        strSQL = strSQL & ", '" & SqlText(strTableName) & "'"
                        strSQL = strSQL & ");"
                        m_strErrorLine = CStr(New System.Diagnostics.StackTrace _
                            (New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
                        m_strSQL = strSQL
                        WriteData()

                    Next intCount2

                Next intCount9

            End If

            'File remaining "non-Judgment" tables
            'ââââââââââââââââââââââââââââââââââââââ
            For intCount3 = 1 To 3

                ' Maps the pass number to a table-name suffix: 1 becomes "", 2 becomes "2", 3
                ' becomes "H". So the passes use DranoRenRI, DranoRenRI2 and DranoRenRIH.
                strWhichTable = Trim(intCount3)
                If strWhichTable = "1" Then strWhichTable = ""
                If strWhichTable = "3" Then strWhichTable = "H"

                'Read DranoRenRI table
                'âââââââââââââââââââââ
                strSQL = "SELECT DranoRenRI" & strWhichTable & ".* FROM DranoRenRI" & strWhichTable & ";"

                ' The table lists come from the second connection, which is reopened only when it
                ' is closed or broken.
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken _
                        Then GetConnectionW()

                m_strSQL = strSQL
                m_strErrorLine = CStr(New System.Diagnostics.StackTrace _
                    (New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
                m_strWhichRead = "W"
                ' After this read, m_recSelectW holds the rows of the suffixed list table. Each
                ' row's TableName column names a table to process in this pass.
                ReadDataW()

                If m_recSelectW.Rows.Count > 0 Then

                    ' When a list table has no rows, the whole pass is skipped and strTable keeps
                    ' the names from the previous pass.
                    shoArraySize = m_recSelectW.Rows.Count

                    'Get Tables to copy
                    'âââââââââââââââââââ
                    For intCount9 = 0 To m_recSelectW.Rows.Count - 1
                        ' Row 0 goes into slot 1, row 1 into slot 2, and so on, to match the
                        ' 1-based loop that follows.
                        strTable(intCount9 + 1) =
                            Trim(m_recSelectW.Rows(intCount9)("TableName").ToString)
                    Next intCount9

                    For intCount2 = 1 To shoArraySize

                        m_shoStatusBar = m_shoStatusBar + 1
                        If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
                        ProgressBar1.Value = m_shoStatusBar
                        ProgressBar1.Refresh()
                        Cursor.Current = Cursors.WaitCursor
                        Application.DoEvents()

                        strTableName = strTable(intCount2)

                        'Get Id records for table
                        'âââââââââââââââââââââââââ
                        strSQL = "SELECT RecordID"
                        ' The table name from the list is placed into the SQL without quotes, and
                        ' only its rows for this OnlineID are read.
                        strSQL = strSQL & " FROM " & strTableName
                        strSQL = strSQL & " WHERE OnlineID = '" & SqlText(p_strOnlineID(p_shoDataBase)) & "';"
                        ' m_shoUseLO for the current database is set to 0 before every ReadData
                        ' call in this method.
                        m_shoUseLO(p_shoDataBase) = 0
                        m_strSQL = strSQL
                        m_strErrorLine = CStr(New System.Diagnostics.StackTrace _
                            (New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
                        m_strWhichRead = "6"
                        ReadData()

                        ' The bar is resized for each listed table, so it tracks that table's
                        ' records. For example, a table with 40 RecordIDs sets Maximum to 40.
                        m_shoBarMax = m_recSelect6.Rows.Count
                        ProgressBar1.Minimum = 0
                        ProgressBar1.Value = 0
                        ProgressBar1.Maximum = m_shoBarMax
                        m_shoStatusBar = 0

                        If m_recSelect6.Rows.Count > 0 Then

                            For intCount1 = 0 To m_recSelect6.Rows.Count - 1

                                ' The step number is the pass number plus one. Passes 1 to 3 show
                                ' Steps 2 to 4, because Step 1 is the account loop and Step 5 is
                                ' the IDNumber pass.
                                LblPanelLabel.Text =
                                   "Setting data Sync : Step " & Trim(1 + intCount3) &
                                   " of 5 : Record " & intCount1 + 1 & " of " & m_recSelect6.Rows.Count

                                m_shoStatusBar = m_shoStatusBar + 1
                                If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
                                ProgressBar1.Value = m_shoStatusBar
                                ProgressBar1.Refresh()
                                Cursor.Current = Cursors.WaitCursor
                                Application.DoEvents()

                                strDataRecord = Trim(m_recSelect6.Rows(intCount1)("RecordID").ToString)

                                ' Works on the suffixed table for this pass, so pass 2 deletes
                                ' from DranoRenRI2 and pass 3 deletes from DranoRenRIH. Only
                                ' untagged rows with the same RecordID, OnlineID, WhoFor and table
                                ' name are removed.
                                strSQL = "DELETE FROM DranoRenRI" & strWhichTable
                                strSQL = strSQL & " WHERE RecordID = '" & SqlText(strDataRecord) & "'"
                                strSQL = strSQL & " AND OnlineID = '" & SqlText(p_strOnlineID(p_shoDataBase)) & "'"
                                strSQL = strSQL & " AND WhoFor = '" & SqlText(p_strCompanyID) & "'"
                                strSQL = strSQL & " AND WhichTable = '" & SqlText(strTableName) & "'"
                                strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                                m_strErrorLine = CStr(New System.Diagnostics.StackTrace _
                                    (New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
                                m_strSQL = strSQL
                                WriteData()

                                ' Adds the tracking row to the same suffixed table that the delete
                                ' just cleared.
                                strSQL = "INSERT INTO DranoRenRI" & strWhichTable & " (RecordID, OnlineID, WhoFor, WhichTable"
                                strSQL = strSQL & ") VALUES ("
                                strSQL = strSQL & "'" & SqlText(strDataRecord) & "'"
                                strSQL = strSQL & ", '" & SqlText(p_strOnlineID(p_shoDataBase)) & "'"
                                strSQL = strSQL & ", '" & SqlText(p_strCompanyID) & "'"
                                strSQL = strSQL & ", '" & SqlText(strTableName) & "'"
                                strSQL = strSQL & ");"
                                m_strErrorLine = CStr(New System.Diagnostics.StackTrace _
                                    (New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
                                m_strSQL = strSQL
                                WriteData()

                            Next intCount1

                        End If

                    Next intCount2

                End If

            Next intCount3

            'Now do DranoRenIDNumber
            'âââââââââââââââââââââââ
            strSQL = "SELECT DranoRenIDNumber.* FROM DranoRenIDNumber;"

            ' Uses the same list-then-records pattern as the three passes above. This time the
            ' list comes from DranoRenIDNumber.
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken _
                    Then GetConnectionW()

            m_strSQL = strSQL
            m_strErrorLine = CStr(New System.Diagnostics.StackTrace _
                (New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
            m_strWhichRead = "W"
            ' This read overwrites m_recSelectW, replacing the list from the last suffixed pass.
            ReadDataW()

            If m_recSelectW.Rows.Count > 0 Then

                shoArraySize = m_recSelectW.Rows.Count

                'Get Tables to copy
                'âââââââââââââââââââ
                For intCount9 = 0 To m_recSelectW.Rows.Count - 1
                    ' Overwrites strTable from slot 1 onward. Any slots beyond the new row count
                    ' keep older names, but the loop below never reads past shoArraySize.
                    strTable(intCount9 + 1) =
                        Trim(m_recSelectW.Rows(intCount9)("TableName").ToString)
                Next intCount9

                For intCount2 = 1 To shoArraySize

                    m_shoStatusBar = m_shoStatusBar + 1
                    If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
                    ProgressBar1.Value = m_shoStatusBar
                    ProgressBar1.Refresh()
                    Cursor.Current = Cursors.WaitCursor
                    Application.DoEvents()

                    ' From here on, strWhichTable holds a table name and is used both in the FROM
                    ' clause and as the WhichTable value.
                    strWhichTable = strTable(intCount2)

                    'Get Id records for table
                    'âââââââââââââââââââââââââ
                    strSQL = "SELECT IDNumber"
                    ' These tables are keyed by IDNumber, not RecordID, and their rows are written
                    ' to the unsuffixed DranoRenRI.
                    strSQL = strSQL & " FROM " & strWhichTable
                    strSQL = strSQL & " WHERE OnlineID = '" & SqlText(p_strOnlineID(p_shoDataBase)) & "';"
                    m_shoUseLO(p_shoDataBase) = 0
                    m_strSQL = strSQL
                    m_strErrorLine = CStr(New System.Diagnostics.StackTrace _
                        (New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
                    m_strWhichRead = "6"
                    ReadData()

                    m_shoBarMax = m_recSelect6.Rows.Count
                    ProgressBar1.Minimum = 0
                    ProgressBar1.Value = 0
                    ProgressBar1.Maximum = m_shoBarMax
                    m_shoStatusBar = 0

                    If m_recSelect6.Rows.Count > 0 Then

                        For intCount1 = 0 To m_recSelect6.Rows.Count - 1

                            LblPanelLabel.Text =
                               "Setting data Sync : Step 5 of 5 : Record " & intCount1 + 1 & " of " _
                                & m_recSelect6.Rows.Count

                            m_shoStatusBar = m_shoStatusBar + 1
                            If m_shoStatusBar > m_shoBarMax Then m_shoStatusBar = 0
                            ProgressBar1.Value = m_shoStatusBar
                            ProgressBar1.Refresh()
                            Cursor.Current = Cursors.WaitCursor
                            Application.DoEvents()

                            ' The IDNumber value is stored in the RecordID column of the tracking
                            ' row.
                            strDataRecord = Trim(m_recSelect6.Rows(intCount1)("IDNumber").ToString)

                            ' Always targets unsuffixed DranoRenRI, whatever the source table. The
                            ' delete filters on WhoFor and keeps tagged rows, like the suffixed
                            ' passes.
                            strSQL = "DELETE FROM DranoRenRI"
                            strSQL = strSQL & " WHERE RecordID = '" & SqlText(strDataRecord) & "'"
                            strSQL = strSQL & " AND OnlineID = '" & SqlText(p_strOnlineID(p_shoDataBase)) & "'"
                            strSQL = strSQL & " AND WhoFor = '" & SqlText(p_strCompanyID) & "'"
                            strSQL = strSQL & " AND WhichTable = '" & SqlText(strWhichTable) & "'"
                            strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                            m_strErrorLine = CStr(New System.Diagnostics.StackTrace _
                                (New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
                            m_strSQL = strSQL
                            WriteData()

                            strSQL = "INSERT INTO DranoRenRI (RecordID, OnlineID, WhoFor, WhichTable"
                            strSQL = strSQL & ") VALUES ("
                            strSQL = strSQL & "'" & SqlText(strDataRecord) & "'"
                            strSQL = strSQL & ", '" & SqlText(p_strOnlineID(p_shoDataBase)) & "'"
                            strSQL = strSQL & ", '" & SqlText(p_strCompanyID) & "'"
                            strSQL = strSQL & ", '" & SqlText(strWhichTable) & "'"
                            strSQL = strSQL & ");"
                            m_strErrorLine = CStr(New System.Diagnostics.StackTrace _
                                (New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
                            m_strSQL = strSQL
                            WriteData()

                        Next intCount1

                    End If

                Next intCount2

            End If

            'Wipe the slate clean
            'ââââââââââââââââââââââ
            strSQL = "INSERT INTO DranoRenWipe (OnlineID, WhoFor"
            strSQL = strSQL & ") VALUES ("
            strSQL = strSQL & "'" & SqlText(p_strOnlineID(p_shoDataBase)) & "'"
            strSQL = strSQL & ", '" & SqlText(p_strCompanyID) & "'"
            strSQL = strSQL & ");"
            m_strErrorLine = CStr(New System.Diagnostics.StackTrace _
                (New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber())
            m_strSQL = strSQL
            ' Runs once per setup, after every step. It writes one row that holds only the
            ' OnlineID and the company ID.
            WriteData()

        End If

        ' Runs whether or not setup took place, so the panel always ends on this message.
        LblPanelLabel.Text = "This can take a while. Please be patient ..."
        Application.DoEvents()

        'Restore progress bar maximum
        'ââââââââââââââââââââââââââââââ
        m_shoBarMax = shosaveBarMax
        ProgressBar1.Minimum = 0
        ProgressBar1.Value = 0
        ProgressBar1.Maximum = m_shoBarMax
        m_shoStatusBar = 0

    End Sub

#End Region

End Class
