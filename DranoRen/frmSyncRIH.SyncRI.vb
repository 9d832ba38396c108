' Copies each record tagged with m_strSyncID in the sync table m_strWhichSync for this company,
' one WhichTable/RecordID/OnlineID entry at a time. Reads go through ReadSyncFrom and ReadSyncTo
' and writes through WriteSyncFrom and WriteSyncTo. Each of those calls takes its statement from
' m_strSQL, so the SQL and m_strWhichRead must be set first. Column lists come from the RP<Table>
' and RP<Table>1 tables over m_ConnectionW, and each list drives one UPDATE of the target row.
' Entries still tagged at the end are deleted from the sync table, while entries whose tag was
' cleared stay for a later run.
Imports System.Data.OleDb

Partial Public Class frmSyncRIH
    Inherits System.Windows.Forms.Form

#Region " Sync Routines "

    ''' <summary>
    ''' Stops at once when p_shoNoConnection is 1. Otherwise, entries whose record has another
    ''' pending tag lose this sync's tag and are skipped, and the rest are copied field by field.
    ''' </summary>
    Private Sub SyncRI()
        If p_shoNoConnection = 1 Then
            Exit Sub
        End If
        p_strLabel5 = "In SyncRIH"
        ' DoEvents lets queued window messages, such as label repaints and timer ticks, run before
        ' the long loop starts; the same call recurs throughout the loop.
        Application.DoEvents()

        Dim strSQL As String 'SQL Statement
        Dim lngA As Long 'Loop Counters
        Dim lngC As Long
        Dim strRecordID As String
        Dim shoField As Short 'Number Of Fields In Record
        ' Field lists are stored from index 1, so these 256-element arrays hold at most 255 fields
        ' and index 0 is never used.
        Dim strField(255) As String
        Dim strFieldType(255) As String
        Dim strFieldValue(255) As String

        strSQL = "SELECT DISTINCT WhichTable, RecordID, OnlineID FROM " & m_strWhichSync
        strSQL = strSQL & " WHERE Tagged = '" & m_strSyncID & "'"
        strSQL = strSQL & " AND WhoFor = '" & p_strCompanyID & "'"
        ' With m_shoWhichOnline = 6 every OnlineID for this company is read; any other value
        ' limits the entries to the online ID at that index of p_strOnlineID.
        If m_shoWhichOnline = 6 Then
            strSQL = strSQL & ";"
        Else
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(m_shoWhichOnline) & "';"
        End If
        ' GetFileLineNumber returns the line of this statement when debug symbols are present and
        ' 0 otherwise; the value is kept in m_strErrorLine for error messages, as WriteHistory
        ' shows it in its message box.
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        ' m_strWhichRead names the table the read fills: the code below reads this result from
        ' m_recSelectA, just as "Check", "SyncACD" and "X" later lead to m_recSelectCheck,
        ' m_recSelectSyncACD and m_recSelectX.
        m_strWhichRead = "A"
        ' m_shoReviewsRemarks is set to 0 here and before the other sync-table statements, and to
        ' 1 only where the statement targets the ReviewsRemarks table.
        m_shoReviewsRemarks = 0
        ReadSyncFrom()

        Dim dteNow As Date
        Dim lngChar As Long
        Dim strKey As String
        Dim shoUser As Short
        Dim shoOnline As Short

        ' With no tagged entries the method ends without running the final DELETE.
        If m_recSelectA.Rows.Count > 0 Then
            For lngC = 0 To m_recSelectA.Rows.Count - 1
                p_dteSyncRIH = Now()
                Application.DoEvents()
                ' RecordID has its quotes doubled once here and goes into every later statement as
                ' it is, while WhichTable and OnlineID are doubled at each WHERE use instead.
                strRecordID = Replace(Trim(m_recSelectA.Rows(lngC).Item("RecordID").ToString()), "'", "''")
                Dim strWhichTable As String = Trim(m_recSelectA.Rows(lngC).Item("WhichTable").ToString())
                ' m_strOnlineID is a form field, so after the loop it still holds the last entry's
                ' value, which the final DELETE uses.
                m_strOnlineID = Trim(m_recSelectA.Rows(lngC).Item("OnlineID").ToString())
                'Check To Make Sure There Is No Update Changes For The Same Post
                strSQL = "SELECT RecordID FROM " & m_strWhichSync
                ' Looks for another entry for the same record with a different, non-empty tag;
                ' Tagged > '' leaves out both empty strings and NULLs, since a comparison with
                ' NULL is never true.
                strSQL = strSQL & " WHERE Tagged <> '" & m_strSyncID & "'"
                strSQL = strSQL & " AND Tagged > ''"
                strSQL = strSQL & " AND WhoFor = '" & p_strCompanyID & "'"
                strSQL = strSQL & " AND RecordID = '" & strRecordID & "'"
                strSQL = strSQL & " AND WhichTable = '" & Replace(strWhichTable, "'", "''") & "'"
                strSQL = strSQL & " AND OnlineID = '" & Replace(m_strOnlineID, "'", "''") & "';"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQL = strSQL
                m_strWhichRead = "Check"
                m_shoReviewsRemarks = 0
                ReadSyncFrom()

                ' When such an entry exists, this record is not copied now, and clearing this
                ' sync's tag also spares its entry from the DELETE at the end, so it stays in the
                ' sync table untagged.
                If m_recSelectCheck.Rows.Count > 0 Then
                    'Clear Tag So Update Log Can Be Made Again
                    strSQL = "UPDATE " & m_strWhichSync & " SET Tagged = ''"
                    strSQL = strSQL & " WHERE Tagged = '" & m_strSyncID & "'"
                    strSQL = strSQL & " AND WhoFor = '" & p_strCompanyID & "'"
                    strSQL = strSQL & " AND RecordID = '" & strRecordID & "'"
                    strSQL = strSQL & " AND WhichTable = '" & Replace(strWhichTable, "'", "''") & "'"
                    strSQL = strSQL & " AND OnlineID = '" & Replace(m_strOnlineID, "'", "''") & "';"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = strSQL
                    m_shoReviewsRemarks = 0
                    WriteSyncFrom()
                End If

                If m_recSelectCheck.Rows.Count = 0 Then
                    'No Pending Update Changes So Continue With Insert Or Update
                    Select Case m_strOnlineID
                        ' Finds the index of this entry's OnlineID in p_strOnlineID for the user
                        ' lists used in the upload case; with no match, shoOnline keeps its value
                        ' from an earlier entry, or 0 if none matched yet.
                        Case p_strOnlineID(1)
                            shoOnline = 1
                        Case p_strOnlineID(2)
                            shoOnline = 2
                        Case p_strOnlineID(3)
                            shoOnline = 3
                        Case p_strOnlineID(4)
                            shoOnline = 4
                        Case p_strOnlineID(5)
                            shoOnline = 5
                    End Select
                    dteNow = Now()
                    Application.DoEvents()
                    ' The count starts from 1, so the first of 12 entries reads "Record 1  of
                    ' 12"; it goes to the Up status when m_shoWhichOnline is 6 and to the Down
                    ' status otherwise.
                    m_strRecord = "Record " & Trim(CStr(lngC + 1)) &
                        "  of  " & Trim(CStr(m_recSelectA.Rows.Count))
                    If m_shoWhichOnline = 6 Then
                        p_strRecordStatusDown = ""
                        p_strRecordStatusUp = m_strRecord
                    Else
                        p_strRecordStatusDown = m_strRecord
                        p_strRecordStatusUp = ""
                    End If
                    Application.DoEvents()
                    p_dteSyncRIH = Now()
                    Application.DoEvents()
                    Dim shoRead As Short
                    Dim shoReadError As Short = 0
                    ' Pass 1 uses the field list in RP<Table> and pass 2 the one in RP<Table>1;
                    ' each pass reads the source row again and runs its own UPDATE, so a table's
                    ' columns can be split over the two lists.
                    For shoRead = 1 To 2
                        p_dteSyncRIH = Now()
                        Application.DoEvents()
                        If shoRead = 1 Then
                            strSQL = "SELECT RP" & strWhichTable & ".* FROM RP" & strWhichTable & ";"
                        Else
                            strSQL = "SELECT RP" & strWhichTable & "1.* FROM RP" & strWhichTable & "1;"
                        End If
                        ' shoErrorLine marks a failed field-list read for this pass only, so the
                        ' rest of the pass is skipped without leaving the loop.
                        Dim shoErrorLine As Short = 0  'Set Error Check To Start
                        Try
                            ' The field-list connection is reopened when Closed or Broken; an
                            ' exception here, including one from GetConnectionW, is caught below.
                            If m_ConnectionW.State = ConnectionState.Closed _
                                Or m_ConnectionW.State = ConnectionState.Broken Then
                                GetConnectionW()
                            End If
                            m_daDataAdapterW = New OleDbDataAdapter(strSQL, m_ConnectionW)
                            ' Clear removes the rows left from the previous pass; when
                            ' p_shoNoConnection is 1 no Fill runs, the table stays empty and
                            ' shoField becomes 0.
                            m_recSelectW.Clear()
                            If p_shoNoConnection = 0 Then m_daDataAdapterW.Fill(m_recSelectW)
                        Catch oExcept As Exception
                            shoErrorLine = 1 'Error Encountered
                            'RP<Table>1 Exists Only For Some Tables, So Only RP<Table> Must Read
                            If shoRead = 1 Then shoReadError = 1
                        End Try
                        If shoErrorLine = 0 Then
                            ' Only the second pass waits p_shoTimer milliseconds before going on.
                            If shoRead = 2 Then
                                System.Threading.Thread.Sleep(p_shoTimer)
                            End If
                            Application.DoEvents()
                            ' Each row of the field-list table gives one column name and its type,
                            ' stored from index 1, so 3 rows fill strField(1) to strField(3) and
                            ' set shoField to 3.
                            shoField = CShort(m_recSelectW.Rows.Count())
                            If m_recSelectW.Rows.Count > 0 Then
                                For lngA = 0 To m_recSelectW.Rows.Count - 1
                                    strField(lngA + 1) = Trim(m_recSelectW.Rows(lngA).Item("FieldName").ToString())
                                    strFieldType(lngA + 1) = Trim(m_recSelectW.Rows(lngA).Item("FieldType").ToString())
                                Next lngA
                            End If

                            'Read Source Record
                            strSQL = "SELECT " & strWhichTable & ".* FROM " & strWhichTable
                            ' The source row is matched by RecordID and OnlineID; if none is
                            ' found, nothing is written in this pass and the entry, still tagged,
                            ' is removed by the DELETE at the end.
                            strSQL = strSQL & " WHERE RecordID = '" & strRecordID & "'"
                            strSQL = strSQL & " AND OnlineID = '" & Replace(m_strOnlineID, "'", "''") & "';"
                            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                            m_strSQL = strSQL
                            m_strWhichRead = "SyncACD"
                            If UCase(strWhichTable) = UCase("ReviewsRemarks") Then
                                m_shoReviewsRemarks = 1
                            End If
                            ReadSyncFrom()

                            If m_recSelectSyncACD.Rows.Count > 0 Then
                                For lngA = 1 To shoField
                                    ' Values are read by column name from the first row only, as
                                    ' text; a NULL becomes an empty string through ToString.
                                    strFieldValue(lngA) = Trim(m_recSelectSyncACD.Rows(0).Item(strField(lngA)).ToString())
                                    ' WhoOpened is sent as an empty string whatever the source
                                    ' holds.
                                    If UCase(strField(lngA)) = "WHOOPENED" Then
                                        strFieldValue(lngA) = ""
                                    End If
                                    'In Access, Yes/No Is True/False
                                    If strFieldType(lngA) = "bit" Then
                                        ' Any bit value other than "True", in any letter case,
                                        ' becomes "False", so an empty value from a NULL is sent
                                        ' as False.
                                        If UCase(strFieldValue(lngA)) <> "TRUE" Then strFieldValue(lngA) = "False"
                                    End If
                                    'Because In Access Querys 0 Will Get General Number Error
                                    If strFieldType(lngA) = "money" Or strFieldType(lngA) = "numeric" Then
                                        ' An empty money or numeric value becomes 0 because these
                                        ' types go into the UPDATE without quotes, and an empty
                                        ' value would leave nothing after the equals sign.
                                        If strFieldValue(lngA) = "" Then
                                            strFieldValue(lngA) = "0"
                                        End If
                                    End If
                                Next lngA

                                For lngA = 1 To shoField
                                    ' Text and memo values get their quotes doubled one character
                                    ' at a time, so it's becomes it''s before it is wrapped in
                                    ' quotes below.
                                    If strFieldType(lngA) = "text" Or strFieldType(lngA) = "memo" Then
                                        strKey = strFieldValue(lngA)
                                        If InStr(strKey, "'") > 0 Then
                                            'Replace Single Quote With Double Single Quote For SQL Statement
                                            Dim strBuildKey As String = ""
                                            Dim lngLenKey As Long = Len(strKey)
                                            Dim strItem As String
                                            For lngChar = 1 To lngLenKey
                                                strItem = Mid(strKey, lngChar, 1)
                                                If strItem = "'" Then
                                                    strBuildKey = strBuildKey & "'"
                                                End If
                                                strBuildKey = strBuildKey & strItem
                                            Next lngChar
                                            strFieldValue(lngA) = strBuildKey
                                        End If
                                    End If
                                Next lngA

                                ' Only pass 1 checks for and creates the target row, so pass 2
                                ' updates the row that pass 1 found or inserted.
                                If shoRead = 1 Then
                                    'Check Whether Record Exists
                                    strSQL = "SELECT RecordID FROM " & strWhichTable
                                    strSQL = strSQL & " WHERE RecordID = '" & strRecordID & "'"
                                    strSQL = strSQL & " AND OnlineID = '" & Replace(m_strOnlineID, "'", "''") & "';"
                                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                                    m_strSQL = strSQL
                                    m_strWhichRead = "X"
                                    If UCase(strWhichTable) = UCase("ReviewsRemarks") Then
                                        m_shoReviewsRemarks = 1
                                    End If
                                    ReadSyncTo()

                                    ' A missing target row is inserted with just RecordID and
                                    ' OnlineID, which gives the UPDATE below a row to fill.
                                    If m_recSelectX.Rows.Count = 0 Then
                                        'Create Insert Into Table SQL Statement
                                        strSQL = "INSERT INTO " & strWhichTable & " ("
                                        strSQL = strSQL & "RecordID, OnlineID"
                                        strSQL = strSQL & ") VALUES ("
                                        strSQL = strSQL & "'" & strRecordID & "'"
                                        strSQL = strSQL & ", '" & Replace(m_strOnlineID, "'", "''") & "');"
                                        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                                        m_strSQL = strSQL
                                        If UCase(strWhichTable) = UCase("ReviewsRemarks") Then
                                            m_shoReviewsRemarks = 1
                                        End If
                                        WriteSyncTo()
                                    End If
                                End If

                                'Create Update Record SQL Statement
                                strSQL = "UPDATE " & strWhichTable & " SET "
                                ' The first field is written without a leading comma and each
                                ' later one with ", ", giving for example SET Qty = 1, Note = 'x';
                                ' numeric, bit and money values go unquoted, datetime values
                                ' become NULL or a quoted "yyyy-MM-dd HH:mm:ss" string, and every
                                ' other type is quoted.
                                Dim shoPassTest As Short = 0
                                If strFieldType(1) = "numeric" Or strFieldType(1) = "bit" _
                                    Or strFieldType(1) = "money" Then
                                    strSQL = strSQL & strField(1) & " = " & strFieldValue(1)
                                    shoPassTest = 1
                                End If
                                If strFieldType(1) = "datetime" Then
                                    ' A value that IsDate rejects, including an empty one, is
                                    ' written as NULL rather than as a quoted string.
                                    If Not IsDate(strFieldValue(1)) Then
                                        strSQL = strSQL & strField(1) & " = NULL"
                                    Else
                                        ' InvariantCulture keeps the written form the same on any
                                        ' machine, although CDate parses the source text with the
                                        ' current culture.
                                        strSQL = strSQL & strField(1) & " = '" & CDate(strFieldValue(1)).ToString("yyyy-MM-dd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "'"
                                    End If
                                    shoPassTest = 1
                                End If
                                If shoPassTest = 0 Then
                                    strSQL = strSQL & strField(1) & " = '" & strFieldValue(1) & "'"
                                End If
                                ' With shoField at 1 this loop does not run and the statement sets
                                ' only the first field.
                                For lngA = 2 To shoField
                                    p_dteSyncRIH = Now()
                                    Application.DoEvents()
                                    shoPassTest = 0
                                    If strFieldType(lngA) = "numeric" Or strFieldType(lngA) = "bit" _
                                        Or strFieldType(lngA) = "money" Then
                                        strSQL = strSQL & ", " & strField(lngA) & " = " & strFieldValue(lngA)
                                        shoPassTest = 1
                                    End If
                                    If strFieldType(lngA) = "datetime" Then
                                        If Not IsDate(strFieldValue(lngA)) Then
                                            strSQL = strSQL & ", " & strField(lngA) & " = NULL"
                                        Else
                                            strSQL = strSQL & ", " & strField(lngA) & " = '" & CDate(strFieldValue(lngA)).ToString("yyyy-MM-dd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "'"
                                        End If
                                        shoPassTest = 1
                                    End If
                                    If shoPassTest = 0 Then
                                        strSQL = strSQL & ", " & strField(lngA) & " = '" & strFieldValue(lngA) & "'"
                                    End If
                                Next lngA
                                'Add Post ID To SQL Statement
                                strSQL = strSQL & " WHERE RecordID = '" & strRecordID & "'"
                                strSQL = strSQL & " AND OnlineID = '" & Replace(m_strOnlineID, "'", "''") & "';"
                                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                                m_strSQL = strSQL
                                If UCase(strWhichTable) = UCase("ReviewsRemarks") Then
                                    m_shoReviewsRemarks = 1
                                End If
                                WriteSyncTo()

                                ' When m_shoWhichOnline is 6, each pass deletes this record's
                                ' untagged entries for every WhoFor and then adds one entry per
                                ' other user. The inserts below set no Tagged value, so when that
                                ' column ends up NULL or empty, pass 2 replaces pass 1's entries
                                ' instead of doubling them.
                                If m_shoWhichOnline = 6 Then
                                    'Delete Entry From Table So Update Log Can Be Made Again
                                    strSQL = "DELETE FROM " & m_strWhichSync
                                    strSQL = strSQL & " WHERE RecordID = '" & strRecordID & "'"
                                    strSQL = strSQL & " AND WhichTable = '" & Replace(strWhichTable, "'", "''") & "'"
                                    strSQL = strSQL & " AND OnlineID = '" & Replace(m_strOnlineID, "'", "''") & "'"
                                    strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                                    m_strSQL = strSQL
                                    m_shoReviewsRemarks = 0
                                    WriteSyncTo()

                                    'Create Insert Into Table SQL Statement
                                    For shoUser = 1 To p_shoOnlineUsers(shoOnline)
                                        ' The loop runs from 1 to p_shoOnlineUsers(shoOnline) and
                                        ' skips this company, so a group of 4 users that includes
                                        ' it gets 3 entries, and a count of 0 adds none.
                                        If p_strOnlineUsers(shoOnline, shoUser) <> p_strCompanyID Then
                                            strSQL = "INSERT INTO " & m_strWhichSync & " ("
                                            strSQL = strSQL & "RecordID, WhichTable, OnlineID, WhoFor"
                                            strSQL = strSQL & ") VALUES ("
                                            strSQL = strSQL & "'" & strRecordID & "'"
                                            strSQL = strSQL & ", '" & Replace(strWhichTable, "'", "''") & "'"
                                            strSQL = strSQL & ", '" & Replace(m_strOnlineID, "'", "''") & "'"
                                            strSQL = strSQL & ", '" & p_strOnlineUsers(shoOnline, shoUser) & "'"
                                            strSQL = strSQL & ");"
                                            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                                            m_strSQL = strSQL
                                            m_shoReviewsRemarks = 0
                                            WriteSyncTo()
                                        End If
                                    Next shoUser
                                End If

                            End If
                        End If
                    Next shoRead
                    ' A failed RP<Table> read clears this sync's tag for the record, which keeps
                    ' its entry out of the DELETE at the end so a later run can try it again; a
                    ' failed RP<Table>1 read has no such effect.
                    If shoReadError = 1 Then
                        'Clear Tag So Update Log Can Be Made Again
                        strSQL = "UPDATE " & m_strWhichSync & " SET Tagged = ''"
                        strSQL = strSQL & " WHERE Tagged = '" & m_strSyncID & "'"
                        strSQL = strSQL & " AND WhoFor = '" & p_strCompanyID & "'"
                        strSQL = strSQL & " AND RecordID = '" & strRecordID & "'"
                        strSQL = strSQL & " AND WhichTable = '" & Replace(strWhichTable, "'", "''") & "'"
                        strSQL = strSQL & " AND OnlineID = '" & Replace(m_strOnlineID, "'", "''") & "';"
                        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        m_strSQL = strSQL
                        m_shoReviewsRemarks = 0
                        WriteSyncFrom()
                    End If
                End If
            Next lngC

            'Delete Entry From Table So Update Log Can Be Made Again
            strSQL = "DELETE FROM " & m_strWhichSync & " WHERE Tagged = '" & m_strSyncID & "'"
            ' Every entry still tagged with m_strSyncID is removed, whether or not it was copied,
            ' while entries cleared above remain. Outside the upload case the filter uses the
            ' m_strOnlineID left from the last entry, and no WhoFor filter applies.
            If m_shoWhichOnline = 6 Then
                strSQL = strSQL & ";"
            Else
                strSQL = strSQL & " AND OnlineID = '" & Replace(m_strOnlineID, "'", "''") & "';"
            End If
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            m_shoReviewsRemarks = 0
            WriteSyncFrom()
        End If
    End Sub

#End Region

End Class
