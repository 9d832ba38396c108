' Copies records listed in a sync table from one data store to another, one record at a time,
' using the field lists held in RP<Table> and RP<Table>1 to build the statements. SyncRI reads the
' rows tagged with the current sync ID and skips and untags any record another run has also
' tagged. It reads each remaining source row through ReadSyncFrom and writes it with ReadSyncTo
' and WriteSyncTo, inserting a bare row first when the target lacks one. Every query goes through
' shared form fields: m_strSQL holds the statement, m_strWhichRead picks which result table a read
' fills, and m_shoReviewsRemarks and m_strErrorLine are set before each call. When
' m_shoWhichOnline is 6, each copied record is also queued for the other users of its online
' group, and at the end the tagged sync rows are deleted.
Imports System.Data.OleDb

Partial Public Class frmSyncRI2
    Inherits Form

    ''' <summary>
    ''' Status text, time stamps and DoEvents calls are spread through the work so the form keeps
    ''' responding during a long run. The routine leaves early only at the start, or when
    ''' p_shoCloseSyncRI2 is 1 after a source read.
    ''' </summary>
    Private Sub SyncRI()

        ' With p_shoNoConnection at 1 nothing is read or written and no tag is changed.
        If p_shoNoConnection = 1 Then
            Exit Sub
        End If

        ' A fixed marker is shown, and DoEvents lets the form paint it before the first read.
        p_strLabel5 = "In SyncRI2"
        Application.DoEvents()

        Dim l_strSQL As String
        Dim l_datNow As Date
        Dim l_lngI As Long
        Dim l_lngJ As Long
        Dim l_lngK As Long
        Dim l_strWhichTable As String
        Dim l_strRecordID As String
        Dim l_strValue As String
        Dim l_strValue1 As String
        Dim l_strValue2 As String
        Dim l_shoField As Int16
        Dim l_shoOnlineUser As Int16
        Dim l_strWhereField As String
        Dim l_shoWhichOnline As Int16
        Dim l_shoWhichControl As Int16
        Dim l_shoMatch As Int16
        Dim l_shoDate As Int16
        Dim l_shoReadError As Int16
        ' Field definitions are stored from index 1, so these arrays hold at most 255 fields and
        ' index 0 is unused. They are reused for both passes and every record, and only entries up
        ' to l_shoField are read.
        Dim l_strFieldName(255) As String
        Dim l_strFieldType(255) As String
        Dim l_strFieldValue(255) As String

        ' Builds the work list: one row per distinct table, record and online ID tagged with this
        ' sync ID for this company. With m_shoWhichOnline at 6 every online ID is taken; otherwise
        ' only p_strOnlineID(m_shoWhichOnline).
        l_strSQL = "SELECT DISTINCT WhichTable, RecordID, OnlineID FROM " & m_strWhichSync
        l_strSQL = l_strSQL & " WHERE Tagged = '" & m_strSyncID & "'"
        l_strSQL = l_strSQL & " AND WhoFor = '" & p_strCompanyID & "'"
        If m_shoWhichOnline = 6 Then
            l_strSQL = l_strSQL & ";"
        Else
            l_strSQL = l_strSQL & " AND OnlineID = '" & p_strOnlineID(m_shoWhichOnline) & "';"
        End If
        ' Stores the file line of this statement in m_strErrorLine before each query, so the query
        ' in flight can be placed; the number is 0 when no symbol file is present.
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
        m_strSQL = l_strSQL
        ' The selector "A" is read back as m_recSelectA below; each later read pairs its selector
        ' with the table checked after it (Check, SyncACD, X).
        m_strWhichRead = "A"
        m_shoReviewsRemarks = 0
        Call ReadSyncFrom()

        ' An empty work list skips everything, including the closing DELETE.
        If m_recSelectA.Rows.Count > 0 Then
            For l_lngK = 0 To m_recSelectA.Rows.Count - 1
                ' p_dteSyncRI2 is stamped with the current time throughout the loops, so its value
                ' shows when the routine last made progress.
                p_dteSyncRI2 = Now
                Application.DoEvents()
                ' RecordID is escaped once here and then pasted into every statement for this
                ' record, so later uses must not escape it again.
                l_strRecordID = Replace(Trim(m_recSelectA.Rows(l_lngK).Item("RecordID").ToString), "'", "''")
                l_strWhichTable = Trim(m_recSelectA.Rows(l_lngK).Item("WhichTable").ToString)
                m_strOnlineID = Trim(m_recSelectA.Rows(l_lngK).Item("OnlineID").ToString)
                ' The key column defaults to RecordID. The IDNumber list is checked after the
                ' AccountNumber list, so a table named in both is matched on IDNumber. Both lists
                ' are 1-based and compared case-insensitively.
                l_strWhereField = "RecordID"
                If p_shoUseAccountNumber > 0 Then
                    For l_intJ As Integer = 1 To p_shoUseAccountNumber
                        If UCase(l_strWhichTable) = UCase(p_strUseAccountNumber(l_intJ)) Then
                            l_strWhereField = "AccountNumber"
                        End If
                    Next l_intJ
                End If
                If p_shoUseIDNumber > 0 Then
                    For l_intJ As Integer = 1 To p_shoUseIDNumber
                        If UCase(l_strWhichTable) = UCase(p_strUseIDNumber(l_intJ)) Then
                            l_strWhereField = "IDNumber"
                        End If
                    Next l_intJ
                End If

                ' Looks for the same record under a different, non-empty tag, which means another
                ' sync run has claimed it as well.
                l_strSQL = "SELECT RecordID FROM " & m_strWhichSync
                l_strSQL = l_strSQL & " WHERE Tagged <> '" & m_strSyncID & "'"
                l_strSQL = l_strSQL & " AND Tagged > ''"
                l_strSQL = l_strSQL & " AND WhoFor = '" & p_strCompanyID & "'"
                l_strSQL = l_strSQL & " AND RecordID = '" & l_strRecordID & "'"
                l_strSQL = l_strSQL & " AND WhichTable = '" & Replace(l_strWhichTable, "'", "''") & "'"
                l_strSQL = l_strSQL & " AND OnlineID = '" & Replace(m_strOnlineID, "'", "''") & "';"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                m_strSQL = l_strSQL
                m_strWhichRead = "Check"
                m_shoReviewsRemarks = 0
                Call ReadSyncFrom()

                If m_recSelectCheck.Rows.Count > 0 Then
                    ' On a clash the record is not copied. Only this run's tag is cleared and the
                    ' other run's tag is left alone, so the final DELETE keeps the row for that
                    ' run.
                    l_strSQL = "UPDATE " & m_strWhichSync & " SET Tagged = ''"
                    l_strSQL = l_strSQL & " WHERE Tagged = '" & m_strSyncID & "'"
                    l_strSQL = l_strSQL & " AND WhoFor = '" & p_strCompanyID & "'"
                    l_strSQL = l_strSQL & " AND RecordID = '" & l_strRecordID & "'"
                    l_strSQL = l_strSQL & " AND WhichTable = '" & Replace(l_strWhichTable, "'", "''") & "'"
                    l_strSQL = l_strSQL & " AND OnlineID = '" & Replace(m_strOnlineID, "'", "''") & "';"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                    m_strSQL = l_strSQL
                    m_shoReviewsRemarks = 0
                    Call WriteSyncFrom()
                End If

                ' No clash: the record is copied.
                If m_recSelectCheck.Rows.Count = 0 Then
                    ' Maps the row's OnlineID to its slot 1 to 5 for the user list further down.
                    ' An ID outside those slots leaves l_shoWhichOnline at its value from an
                    ' earlier record, or 0 for the first.
                    Select Case m_strOnlineID
                        Case p_strOnlineID(1)
                            l_shoWhichOnline = 1
                        Case p_strOnlineID(2)
                            l_shoWhichOnline = 2
                        Case p_strOnlineID(3)
                            l_shoWhichOnline = 3
                        Case p_strOnlineID(4)
                            l_shoWhichOnline = 4
                        Case p_strOnlineID(5)
                            l_shoWhichOnline = 5
                    End Select

                    l_datNow = Now
                    Application.DoEvents()
                    ' For the third of 40 rows the text is "Record 3  of  40". It goes to
                    ' p_strRecordStatusUp when m_shoWhichOnline is 6 and to p_strRecordStatusDown
                    ' otherwise, and the other status is blanked.
                    m_strRecord = "Record " & Trim(CStr(l_lngK + 1)) & "  of  " & Trim(CStr(m_recSelectA.Rows.Count))
                    If m_shoWhichOnline = 6 Then
                        p_strRecordStatusDown = ""
                        p_strRecordStatusUp = m_strRecord
                    Else
                        p_strRecordStatusDown = m_strRecord
                        p_strRecordStatusUp = ""
                    End If
                    Application.DoEvents()

                    p_dteSyncRI2 = Now
                    Application.DoEvents()
                    ' Reset for each record; it decides, after both passes, whether the record is
                    ' untagged instead of deleted.
                    l_shoReadError = 0
                    ' Pass 1 uses the field list in RP<Table> and pass 2 the one in RP<Table>1.
                    ' Both write into the same target row, and only pass 1 may create it.
                    For l_shoWhichControl = 1 To 2
                        p_dteSyncRI2 = Now
                        Application.DoEvents()
                        If l_shoWhichControl = 1 Then
                            l_strSQL = "SELECT RP" & l_strWhichTable & ".* FROM RP" & l_strWhichTable & ";"
                        Else
                            l_strSQL = "SELECT RP" & l_strWhichTable & "1.* FROM RP" & l_strWhichTable & "1;"
                        End If
                        Try
                            l_shoMatch = 0
                            ' Reopens the W connection if it closed or broke between records.
                            If m_ConnectionW.State = ConnectionState.Closed Or
                            m_ConnectionW.State = ConnectionState.Broken Then
                                Call GetConnectionW()
                            End If
                            m_daDataAdapterW = New OleDbDataAdapter(l_strSQL, m_ConnectionW)
                            ' The shared table is cleared before each fill, so rows from an
                            ' earlier pass or record cannot carry over.
                            m_recSelectW.Clear()
                            ' If p_shoNoConnection was set mid-run, Fill is skipped and
                            ' m_recSelectW stays empty.
                            If p_shoNoConnection = 0 Then
                                m_daDataAdapterW.Fill(m_recSelectW)
                            End If
                        Catch ex As Exception
                            l_shoMatch = 1
                            ' RP<Table>1 exists for some tables only, so only RP<Table> must read.
                            If l_shoWhichControl = 1 Then l_shoReadError = 1
                        End Try

                        ' A failed field-list read skips the whole pass: no source read and no
                        ' write.
                        If l_shoMatch = 0 Then
                            If l_shoWhichControl = 2 Then
                                ' Pauses p_shoTimer milliseconds before the second pass does its
                                ' work.
                                System.Threading.Thread.Sleep(p_shoTimer)
                            End If
                            Application.DoEvents()
                            ' Each RP row names one column (FieldName) and its type (FieldType).
                            ' They are stored 1-based, so l_shoField is both the count and the
                            ' last index.
                            l_shoField = m_recSelectW.Rows.Count
                            If m_recSelectW.Rows.Count > 0 Then
                                For l_lngJ = 0 To m_recSelectW.Rows.Count - 1
                                    l_strFieldName(l_lngJ + 1) = Trim(m_recSelectW.Rows(l_lngJ).Item("FieldName").ToString)
                                    l_strFieldType(l_lngJ + 1) = Trim(m_recSelectW.Rows(l_lngJ).Item("FieldType").ToString)
                                Next l_lngJ
                            End If

                            ' Reads the source row by the chosen key column and OnlineID; only the
                            ' first returned row is copied.
                            l_strSQL = "SELECT " & l_strWhichTable & ".* FROM " & l_strWhichTable
                            l_strSQL = l_strSQL & " WHERE " & l_strWhereField & "  = '" & l_strRecordID & "'"
                            l_strSQL = l_strSQL & " AND OnlineID = '" & Replace(m_strOnlineID, "'", "''") & "';"
                            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                            m_strSQL = l_strSQL
                            m_strWhichRead = "SyncACD"
                            ' m_shoReviewsRemarks is 1 for the ReviewsRemarks table on each data
                            ' read and write, and it is set to 0 before every sync-table call. No
                            ' reset is needed here because the Check read has already set it to 0.
                            If UCase(l_strWhichTable) = UCase("ReviewsRemarks") Then
                                m_shoReviewsRemarks = 1
                            End If
                            Call ReadSyncFrom()
                            ' A close request seen after the read ends the routine at once, before
                            ' the final DELETE, so rows still tagged stay tagged.
                            If p_shoCloseSyncRI2 = 1 Then Exit Sub

                            If m_recSelectSyncACD.Rows.Count > 0 Then
                                For l_lngJ = 1 To l_shoField
                                    ' Normalises each value as text. WHOOPENED is always sent
                                    ' blank. A bit is False unless it reads TRUE in any case. An
                                    ' empty money or numeric value becomes 0, so its unquoted
                                    ' literal is still valid SQL.
                                    l_strFieldValue(l_lngJ) = Trim(m_recSelectSyncACD.Rows(0).Item(l_strFieldName(l_lngJ)).ToString)
                                    If UCase(l_strFieldName(l_lngJ)) = UCase("WHOOPENED") Then
                                        l_strFieldValue(l_lngJ) = ""
                                    End If
                                    If UCase(l_strFieldType(l_lngJ)) = UCase("bit") Then
                                        If UCase(l_strFieldValue(l_lngJ)) <> UCase("TRUE") Then
                                            l_strFieldValue(l_lngJ) = "False"
                                        End If
                                    End If
                                    If UCase(l_strFieldType(l_lngJ)) = UCase("money") Or
                                    UCase(l_strFieldType(l_lngJ)) = UCase("numeric") Then
                                        If l_strFieldValue(l_lngJ) = "" Then
                                            l_strFieldValue(l_lngJ) = "0"
                                        End If
                                    End If
                                Next l_lngJ

                                ' Doubles every apostrophe in text and memo values, so O'Brien
                                ' becomes O''Brien. Values of other types are not changed here.
                                For l_lngJ = 1 To l_shoField
                                    If UCase(l_strFieldType(l_lngJ)) = UCase("text") Or
                                        UCase(l_strFieldType(l_lngJ)) = UCase("memo") Then
                                        l_strValue1 = l_strFieldValue(l_lngJ)
                                        If InStr(l_strValue1, "'") > 0 Then
                                            l_strValue2 = ""
                                            For l_lngI = 1 To Len(l_strValue1)
                                                l_strValue = Mid(l_strValue1, l_lngI, 1)
                                                If l_strValue = "'" Then
                                                    l_strValue2 = l_strValue2 & "'"
                                                End If
                                                l_strValue2 = l_strValue2 & l_strValue
                                            Next l_lngI
                                            l_strFieldValue(l_lngJ) = l_strValue2
                                        End If
                                    End If
                                Next l_lngJ

                                ' Only pass 1 checks the target. It inserts a row holding just the
                                ' key column and OnlineID when none exists, so the UPDATE below
                                ' has a row to hit. Pass 2 relies on that row.
                                If l_shoWhichControl = 1 Then
                                    l_strSQL = "SELECT RecordID FROM " & l_strWhichTable
                                    l_strSQL = l_strSQL & " WHERE " & l_strWhereField & " = '" & l_strRecordID & "'"
                                    l_strSQL = l_strSQL & " AND OnlineID = '" & Replace(m_strOnlineID, "'", "''") & "';"
                                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                                    m_strSQL = l_strSQL
                                    m_strWhichRead = "X"
                                    If UCase(l_strWhichTable) = UCase("ReviewsRemarks") Then
                                        m_shoReviewsRemarks = 1
                                    End If
                                    Call ReadSyncTo()

                                    If m_recSelectX.Rows.Count = 0 Then
                                        l_strSQL = "INSERT INTO " & l_strWhichTable & " ("
                                        l_strSQL = l_strSQL & l_strWhereField & ", OnlineID"
                                        l_strSQL = l_strSQL & ") VALUES ("
                                        l_strSQL = l_strSQL & "'" & l_strRecordID & "'"
                                        l_strSQL = l_strSQL & ", '" & Replace(m_strOnlineID, "'", "''") & "');"
                                        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                                        m_strSQL = l_strSQL
                                        If UCase(l_strWhichTable) = UCase("ReviewsRemarks") Then
                                            m_shoReviewsRemarks = 1
                                        End If
                                        Call WriteSyncTo()
                                    End If
                                End If

                                ' Builds one UPDATE over all fields, writing the first field
                                ' without a leading comma. Numeric, bit and money values go
                                ' unquoted. A datetime is NULL unless it parses as a date, and
                                ' otherwise becomes an invariant yyyy-MM-dd HH:mm:ss literal.
                                ' Every other value is quoted.
                                l_strSQL = "UPDATE " & l_strWhichTable & " SET "
                                l_shoDate = 0
                                If UCase(l_strFieldType(1)) = UCase("numeric") Or
                                    UCase(l_strFieldType(1)) = UCase("bit") Or
                                    UCase(l_strFieldType(1)) = UCase("money") Then
                                    l_strSQL = l_strSQL & l_strFieldName(1) & " = " & l_strFieldValue(1)
                                    l_shoDate = 1
                                End If
                                If UCase(l_strFieldType(1)) = UCase("datetime") Then
                                    If Not IsDate(l_strFieldValue(1)) Then
                                        l_strSQL = l_strSQL & l_strFieldName(1) & " = NULL"
                                    Else
                                        ' IsDate and CDate parse using the current culture; only
                                        ' the output format is fixed.
                                        l_strSQL = l_strSQL & l_strFieldName(1) & " = '" & CDate(l_strFieldValue(1)).ToString("yyyy-MM-dd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "'"
                                    End If
                                    l_shoDate = 1
                                End If
                                If l_shoDate = 0 Then
                                    l_strSQL = l_strSQL & l_strFieldName(1) & " = '" & l_strFieldValue(1) & "'"
                                End If

                                ' Example: fields Name text O'Brien, Amount money empty and Active
                                ' bit empty give SET Name = 'O''Brien', Amount = 0, Active =
                                ' False.
                                For l_lngJ = 2 To l_shoField
                                    p_dteSyncRI2 = Now
                                    Application.DoEvents()
                                    l_shoDate = 0
                                    If UCase(l_strFieldType(l_lngJ)) = UCase("numeric") Or
                                    UCase(l_strFieldType(l_lngJ)) = UCase("bit") Or
                                    UCase(l_strFieldType(l_lngJ)) = UCase("money") Then
                                        l_strSQL = l_strSQL & ", " & l_strFieldName(l_lngJ) & " = " & l_strFieldValue(l_lngJ)
                                        l_shoDate = 1
                                    End If
                                    If UCase(l_strFieldType(l_lngJ)) = UCase("datetime") Then
                                        If Not IsDate(l_strFieldValue(l_lngJ)) Then
                                            l_strSQL = l_strSQL & ", " & l_strFieldName(l_lngJ) & " = NULL"
                                        Else
                                            l_strSQL = l_strSQL & ", " & l_strFieldName(l_lngJ) & " = '" & CDate(l_strFieldValue(l_lngJ)).ToString("yyyy-MM-dd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "'"
                                        End If
                                        l_shoDate = 1
                                    End If
                                    If l_shoDate = 0 Then
                                        l_strSQL = l_strSQL & ", " & l_strFieldName(l_lngJ) & " = '" & l_strFieldValue(l_lngJ) & "'"
                                    End If
                                Next l_lngJ

                                ' The WHERE uses the same key column and OnlineID as the source
                                ' read, so the target row of that key receives the source values.
                                l_strSQL = l_strSQL & " WHERE " & l_strWhereField & " = '" & l_strRecordID & "'"
                                l_strSQL = l_strSQL & " AND OnlineID = '" & Replace(m_strOnlineID, "'", "''") & "';"
                                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                                m_strSQL = l_strSQL
                                If UCase(l_strWhichTable) = UCase("ReviewsRemarks") Then
                                    m_shoReviewsRemarks = 1
                                End If
                                Call WriteSyncTo()

                                ' With m_shoWhichOnline at 6, the target's sync table is refreshed
                                ' for this record. Its untagged rows are cleared first, so
                                ' repeated copies do not pile up duplicates. This runs after each
                                ' successful pass, so it can run twice for one record.
                                If m_shoWhichOnline = 6 Then
                                    l_strSQL = "DELETE FROM " & m_strWhichSync
                                    l_strSQL = l_strSQL & " WHERE RecordID = '" & l_strRecordID & "'"
                                    l_strSQL = l_strSQL & " AND WhichTable = '" & Replace(l_strWhichTable, "'", "''") & "'"
                                    l_strSQL = l_strSQL & " AND OnlineID = '" & Replace(m_strOnlineID, "'", "''") & "'"
                                    l_strSQL = l_strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                                    m_strSQL = l_strSQL
                                    m_shoReviewsRemarks = 0
                                    Call WriteSyncTo()
                                    ' Users are 1-based and p_shoOnlineUsers(slot) gives their
                                    ' count. A group of three users that includes this company
                                    ' yields two inserted rows.
                                    For l_shoOnlineUser = 1 To p_shoOnlineUsers(l_shoWhichOnline)
                                        If p_strOnlineUsers(l_shoWhichOnline, l_shoOnlineUser) <> p_strCompanyID Then
                                            l_strSQL = "INSERT INTO " & m_strWhichSync & " ("
                                            l_strSQL = l_strSQL & "RecordID, WhichTable, OnlineID, WhoFor"
                                            l_strSQL = l_strSQL & ") VALUES ("
                                            l_strSQL = l_strSQL & "'" & l_strRecordID & "'"
                                            l_strSQL = l_strSQL & ", '" & Replace(l_strWhichTable, "'", "''") & "'"
                                            l_strSQL = l_strSQL & ", '" & Replace(m_strOnlineID, "'", "''") & "'"
                                            l_strSQL = l_strSQL & ", '" & p_strOnlineUsers(l_shoWhichOnline, l_shoOnlineUser) & "'"
                                            l_strSQL = l_strSQL & ");"
                                            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                                            m_strSQL = l_strSQL
                                            m_shoReviewsRemarks = 0
                                            Call WriteSyncTo()
                                        End If
                                    Next l_shoOnlineUser
                                End If
                            End If
                        End If
                    Next l_shoWhichControl
                    ' Untagged, the row outlives the DELETE below and is synced on a later pass.
                    If l_shoReadError = 1 Then
                        ' Runs when RP<Table> could not be read, even if the RP<Table>1 pass was
                        ' copied.
                        l_strSQL = "UPDATE " & m_strWhichSync & " SET Tagged = ''"
                        l_strSQL = l_strSQL & " WHERE Tagged = '" & m_strSyncID & "'"
                        l_strSQL = l_strSQL & " AND WhoFor = '" & p_strCompanyID & "'"
                        l_strSQL = l_strSQL & " AND RecordID = '" & l_strRecordID & "'"
                        l_strSQL = l_strSQL & " AND WhichTable = '" & Replace(l_strWhichTable, "'", "''") & "'"
                        l_strSQL = l_strSQL & " AND OnlineID = '" & Replace(m_strOnlineID, "'", "''") & "';"
                        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
                        m_strSQL = l_strSQL
                        m_shoReviewsRemarks = 0
                        Call WriteSyncFrom()
                    End If
                End If
            Next l_lngK

            ' Removes every row still tagged with this sync ID, which is each processed row except
            ' those untagged above. For a single online ID, every listed row carries that ID, so
            ' the last row's m_strOnlineID stands for all of them.
            l_strSQL = "DELETE FROM " & m_strWhichSync & " WHERE Tagged = '" & m_strSyncID & "'"
            If m_shoWhichOnline = 6 Then
                l_strSQL = l_strSQL & ";"
            Else
                l_strSQL = l_strSQL & " AND OnlineID = '" & Replace(m_strOnlineID, "'", "''") & "';"
            End If
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber
            m_strSQL = l_strSQL
            m_shoReviewsRemarks = 0
            Call WriteSyncFrom()
        End If

    End Sub

End Class
