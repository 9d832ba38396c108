' Copies the records tagged for this run, table by table, and then deletes the tags. A first read
' collects each distinct key and OnlineID pair tagged with m_strSyncID for p_strCompanyID. A table
' list on the W connection names the data tables, and for each table one or two field lists
' (RP<table> and RP<table>1) give the columns to copy and their types. For each pair that no other
' tag has claimed, the first source row is read through ReadSyncFrom, a stub row is inserted
' through WriteSyncTo if the key is missing, and an UPDATE built from the field list fills it in.
' In mode 6 the pair is also written into m_strWhichSync once for every other user listed for that
' OnlineID, and the run's tagged rows are deleted at the end only if no step returned early.
Imports System.Data.OleDb
Imports System.Threading
Imports DranoRen.DranoRenModule

Partial Public Class frmSyncOther
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The caller must set m_strWhichSync, m_strSyncID, m_strWhichType and m_shoWhichOnline first.
    ''' An m_shoWhichOnline of 6 drops the OnlineID filter from the first read and from the final
    ''' delete, and any other value selects p_strOnlineID(m_shoWhichOnline).
    ''' </summary>
    Private Sub SyncACD()

        If p_shoNoConnection = 1 Then
            Exit Sub
        End If

        p_strLabel5 = "In SyncACD"

        Dim strSQL As String
        Dim shoFields As Short
        Dim lngFields As Long
        Dim lngInstitution As Long
        Dim lngRecords As Long
        Dim strKeyID As String
        Dim strKeyIDSql As String
        Dim strOnlineIDSql As String
        Dim shoFieldCount As Short

        ' Field names, types and values share one index and are filled from 1, so slot 0 is unused
        ' and one field list can hold at most 255 fields. Slots past the current shoFieldCount may
        ' still hold entries from an earlier table, but every loop stops at shoFieldCount.
        Dim strFieldName(0 To 255) As String
        Dim strFieldType(0 To 255) As String
        Dim strFieldValue(0 To 255) As String
        Dim strTableName() As String

        Dim strToday As DateTime

        Dim lngI As Long
        Dim strCharString As String
        Dim strCharOne As String
        Dim strCharTwo As String

        Dim shoDownCount As Short
        Dim shoA As Short
        Dim shoTableFound As Short
        Dim shoOtherTry As Short

        ' Only types "A" and "I" set a key column. It is used in the data-table read, insert and
        ' update below, while the check query and the mode-6 block choose their column separately.
        Dim strKeyName As String = ""
        If m_strWhichType = "A" Then
            strKeyName = "AccountNumber"
        End If
        If m_strWhichType = "I" Then
            strKeyName = "IDNumber"
        End If

        'SYNC GARNISHEES ACTION CODE DOWN
        '********************************
        strSQL = "SELECT DISTINCT " + strKeyName + ", OnlineID"
        strSQL = strSQL & " FROM " & m_strWhichSync
        strSQL = strSQL & " WHERE Tagged = '" & m_strSyncID & "'"
        strSQL = strSQL & " AND WhoFor = '" & p_strCompanyID & "'"
        ' Mode 6 reads the tagged rows for every OnlineID, and any other mode reads only the
        ' OnlineID at that index of p_strOnlineID.
        If m_shoWhichOnline = 6 Then
            strSQL = strSQL & ";"
        Else
            strSQL = strSQL & " AND OnlineID = '" & p_strOnlineID(m_shoWhichOnline) & "';"
        End If
        ' StackFrame(True) with GetFileLineNumber stores the source line of this statement for the
        ' error messages, and it yields 0 when no debug symbols are present; the same pattern
        ' comes before each statement below.
        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
        m_strSQL = strSQL
        m_strWhichRead = "A"
        ' The "A" read mode leaves its rows in m_recSelectA, one row per distinct key and OnlineID
        ' pair.
        ReadSyncFrom()

        ' With no tagged pairs nothing is copied, and the final delete does not run either.
        If m_recSelectA.Rows.Count > 0 Then

            ' Each row of this table on the W connection names one data table in its TableName
            ' column. The whole table is read, so every listed data table is visited for every
            ' pair.
            strSQL = "SELECT " + m_strWhichSync + ".* FROM " + m_strWhichSync + ";"
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            m_daDataAdapterW = New OleDbDataAdapter(strSQL, m_ConnectionW)
            m_recSelectW.Clear()
            Try
                If p_shoNoConnection = 0 Then
                    m_daDataAdapterW.Fill(m_recSelectW)
                End If
            Catch ex As Exception
                ' Each retry waits p_shoTimer * 2 milliseconds and reopens a closed or broken W
                ' connection, then fills again with the adapter built above.
                Thread.Sleep(p_shoTimer * 2)
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                    GetConnectionW()
                End If
                Try
                    m_recSelectW.Clear()
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterW.Fill(m_recSelectW)
                    End If
                Catch ex2 As Exception
                    Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                        GetConnectionW()
                    End If
                    Try
                        m_recSelectW.Clear()
                        If p_shoNoConnection = 0 Then
                            m_daDataAdapterW.Fill(m_recSelectW)
                        End If
                    Catch ex3 As Exception
                        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                        If p_shoShowError = 1 Then
                            MsgBox("DranoRen - " & Name & " - " & "Error Line Number: " & m_strErrorLine & "     " & "Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source &
                               "    " & vbCrLf & "    strSQL = " & strSQL & "       " & "Please contact support at support@syncsupport.example.", MsgBoxStyle.Critical)
                        End If
                        ' Unlike ReadW, the third failure leaves the form open and returns before
                        ' anything is copied or any tag is deleted.
                        Exit Sub
                    End Try
                End Try
            End Try
            shoFields = m_recSelectW.Rows.Count
            ' The array gets shoFields + 1 slots and the names go in from index 1, so three listed
            ' tables fill slots 1 to 3 and line up with the 1-based lngRecords loop.
            ReDim strTableName(shoFields)
            If shoFields > 0 Then
                For lngFields = 0 To shoFields - 1
                    strTableName(lngFields + 1) = Trim(m_recSelectW.Rows(lngFields)("TableName").ToString)
                Next
            End If

            ' On each pass p_dteSyncOther is set to the current time and DoEvents lets the form
            ' handle pending messages. The inner loops below do the same.
            For lngInstitution = 0 To m_recSelectA.Rows.Count - 1

                p_dteSyncOther = Now
                System.Windows.Forms.Application.DoEvents()

                If m_strWhichType = "A" Then
                    strKeyID = Trim(m_recSelectA.Rows(lngInstitution)("AccountNumber").ToString)
                Else
                    strKeyID = Trim(m_recSelectA.Rows(lngInstitution)("IDNumber").ToString)
                End If
                ' m_strOnlineID is a form field, so after the loop it still holds the last pair's
                ' OnlineID, and the final delete reads it from there.
                m_strOnlineID = Trim(m_recSelectA.Rows(lngInstitution)("OnlineID").ToString)
                ' The key and OnlineID are quote-doubled once here and reused in every statement
                ' for this pair, so AB'12 becomes AB''12.
                strKeyIDSql = strKeyID.Replace("'", "''")
                strOnlineIDSql = m_strOnlineID.Replace("'", "''")

                'SEE IF MORE TO SEND
                'AND CHECK IF CLIENT HAS BEEN TAGGED BY ANOTHER USER FOR INDIVIDUAL SYNC
                '***********************************************************************
                If m_strWhichType = "A" Then
                    strSQL = "SELECT AccountNumber"
                Else
                    strSQL = "SELECT IDNumber"
                End If
                strSQL = strSQL & " FROM " & m_strWhichSync
                ' Tagged <> m_strSyncID together with Tagged > '' finds rows for the same key and
                ' OnlineID that carry a different, non-empty tag.
                strSQL = strSQL & " WHERE Tagged <> '" & m_strSyncID & "'"
                strSQL = strSQL & " AND Tagged > ''"
                strSQL = strSQL & " AND WhoFor = '" & p_strCompanyID & "'"
                If m_strWhichType = "A" Then
                    strSQL = strSQL & " AND AccountNumber = '" & strKeyIDSql & "'"
                Else
                    strSQL = strSQL & " AND IDNumber = '" & strKeyIDSql & "'"
                End If
                strSQL = strSQL & " AND OnlineID = '" & strOnlineIDSql & "';"
                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                m_strSQL = strSQL
                m_strWhichRead = "Check"
                ReadSyncFrom()

                ' When such a tag exists, this run's tag is cleared on the pair's rows rather than
                ' the rows being deleted. The final delete matches only m_strSyncID, so these rows
                ' stay in the table.
                If m_recSelectCheck.Rows.Count > 0 Then
                    strSQL = "UPDATE " & m_strWhichSync & " SET Tagged = ''"
                    strSQL = strSQL & " WHERE Tagged = '" & m_strSyncID & "'"
                    strSQL = strSQL & " AND WhoFor = '" & p_strCompanyID & "'"
                    If m_strWhichType = "A" Then
                        strSQL = strSQL & " AND AccountNumber = '" & strKeyIDSql & "'"
                    Else
                        strSQL = strSQL & " AND IDNumber = '" & strKeyIDSql & "'"
                    End If
                    strSQL = strSQL & " AND OnlineID = '" & strOnlineIDSql & "';"
                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                    m_strSQL = strSQL
                    WriteSyncFrom()
                End If

                ' Copying runs only when the check found no other tag.
                If m_recSelectCheck.Rows.Count = 0 Then

                    ' Maps the pair's OnlineID to its position 1 to 5 in p_strOnlineID, and the
                    ' first equal entry wins. With no match, shoDownCount keeps its value from an
                    ' earlier pair or its starting 0.
                    Select Case m_strOnlineID
                        Case p_strOnlineID(1)
                            shoDownCount = 1
                        Case p_strOnlineID(2)
                            shoDownCount = 2
                        Case p_strOnlineID(3)
                            shoDownCount = 3
                        Case p_strOnlineID(4)
                            shoDownCount = 4
                        Case p_strOnlineID(5)
                            shoDownCount = 5
                    End Select

                    strToday = Now

                    System.Windows.Forms.Application.DoEvents()

                    ' Shows progress such as "Record 3  of  10". Mode 6 puts it in the Up status
                    ' and clears Down, and any other mode does the reverse.
                    m_strRecord = "Record " & Trim(lngInstitution + 1) & "  of  " & Trim(m_recSelectA.Rows.Count)
                    If m_shoWhichOnline = 6 Then
                        p_strRecordStatusDown = ""
                        p_strRecordStatusUp = m_strRecord
                    Else
                        p_strRecordStatusDown = m_strRecord
                        p_strRecordStatusUp = ""
                    End If

                    'NOW PROCESS ALL RECORDS IN GARNISHEES
                    '*************************************
                    For lngRecords = 1 To shoFields

                        'GET LOCAL FIELD NAMES AND AND FIELD TYPES
                        '*****************************************
                        For shoOtherTry = 1 To 2

                            p_dteSyncOther = Now
                            System.Windows.Forms.Application.DoEvents()

                            If shoOtherTry = 1 Then
                                ' For a listed table X, the first pass reads the field list RPX
                                ' and the second reads RPX1. Both passes copy into the same data
                                ' table X.
                                strSQL = "SELECT " + "RP" + strTableName(lngRecords) + ".* FROM " + "RP" + strTableName(lngRecords) + ";"
                            Else
                                strSQL = "SELECT " + "RP" + strTableName(lngRecords) + "1.* FROM " + "RP" + strTableName(lngRecords) + "1;"
                            End If
                            Try
                                ' The flag is reset on every pass, so only a skipped RPX1 list
                                ' bypasses the copy.
                                shoTableFound = 0
                                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                                    GetConnectionW()
                                End If
                                m_daDataAdapterW = New OleDbDataAdapter(strSQL, m_ConnectionW)
                                m_recSelectW.Clear()
                                If p_shoNoConnection = 0 Then
                                    m_daDataAdapterW.Fill(m_recSelectW)
                                End If
                            Catch ex As Exception
                                ' Only a few tables have a second list (RP...1), so its failure on an
                                ' open connection just skips it. Any other failure ends the pass before
                                ' the sync markers are deleted, so the rows are sent on a later pass.
                                If shoOtherTry = 1 Or m_ConnectionW.State <> ConnectionState.Open Then Exit Sub
                                shoTableFound = 1
                            End Try
                            If shoTableFound = 0 Then

                                ' Before a second list is used, the code waits p_shoTimer
                                ' milliseconds.
                                If shoOtherTry = 2 Then
                                    Thread.Sleep(p_shoTimer)
                                End If

                                ' Each row of the field list gives one column name and one type
                                ' word. The words tested below are numeric, money, bit and
                                ' datetime, and any other type is handled as text.
                                shoFieldCount = m_recSelectW.Rows.Count
                                If m_recSelectW.Rows.Count > 0 Then
                                    For lngFields = 0 To m_recSelectW.Rows.Count - 1
                                        strFieldName(lngFields + 1) = Trim(m_recSelectW.Rows(lngFields)("FieldName").ToString)
                                        strFieldType(lngFields + 1) = Trim(m_recSelectW.Rows(lngFields)("FieldType").ToString)
                                    Next
                                End If

                                'DOWNLOAD ACTION CODE TO MAIN DATABASE
                                '*************************************
                                strSQL = "SELECT " & strTableName(lngRecords) & ".* FROM " & strTableName(lngRecords)
                                strSQL = strSQL & " WHERE " & strKeyName & " = '" & strKeyIDSql & "'"
                                strSQL = strSQL & " AND OnlineID = '" & strOnlineIDSql & "';"
                                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                                m_strSQL = strSQL
                                m_strWhichRead = "SyncACD"
                                ' The "SyncACD" read mode leaves the source rows for this key and
                                ' OnlineID in m_recSelectSyncACD. When there are none, this table
                                ' is skipped for the pair.
                                ReadSyncFrom()

                                If m_recSelectSyncACD.Rows.Count > 0 Then

                                    For lngFields = 1 To shoFieldCount

                                        p_dteSyncOther = Now
                                        System.Windows.Forms.Application.DoEvents()

                                        ' Only the first source row is copied, even when several
                                        ' rows match the key and OnlineID.
                                        strFieldValue(lngFields) = Trim(m_recSelectSyncACD.Rows(0)(strFieldName(lngFields)).ToString)

                                        ' A WhoOpened column, matched in any case, is always sent
                                        ' blank.
                                        If UCase(strFieldName(lngFields)) = "WHOOPENED" Then
                                            strFieldValue(lngFields) = ""
                                        End If

                                        ' Any bit value other than TRUE in any case becomes False,
                                        ' so an empty bit is written as False, while a true value
                                        ' is kept as read.
                                        If strFieldType(lngFields) = "bit" Then
                                            If UCase(strFieldValue(lngFields)) <> "TRUE" Then
                                                strFieldValue(lngFields) = "False"
                                            End If
                                        End If
                                        ' Empty money and numeric values become 0, so the bare
                                        ' literal in the UPDATE is never empty.
                                        If strFieldType(lngFields) = "money" Or strFieldType(lngFields) = "numeric" Then
                                            If strFieldValue(lngFields) = "" Then
                                                strFieldValue(lngFields) = "0"
                                            End If
                                        End If

                                    Next

                                    'CHECK THAT WE HANDLE QUOTED TEXT CORRECTLY WHEN WRITE TO DESTINATION
                                    '********************************************************************
                                    For lngFields = 1 To shoFieldCount
                                        p_dteSyncOther = Now
                                        System.Windows.Forms.Application.DoEvents()
                                        ' Only text-like fields have their single quotes doubled,
                                        ' because numeric, bit and money values go in unquoted and
                                        ' datetimes are rebuilt from a parsed date. For example,
                                        ' it's becomes it''s.
                                        If strFieldType(lngFields) <> "numeric" And strFieldType(lngFields) <> "bit" And strFieldType(lngFields) <> "money" And strFieldType(lngFields) <> "datetime" Then
                                            strCharString = strFieldValue(lngFields)
                                            If InStr(strCharString, "'") > 0 Then
                                                strCharTwo = ""
                                                For lngI = 1 To Len(strCharString)
                                                    strCharOne = Mid(strCharString, lngI, 1)
                                                    If strCharOne = "'" Then
                                                        strCharTwo = strCharTwo & "'"
                                                    End If
                                                    strCharTwo = strCharTwo & strCharOne
                                                Next
                                                strFieldValue(lngFields) = strCharTwo
                                            End If
                                        End If
                                    Next

                                    'RECORD DOES NOT EXIST AND CAN BE INSERTED INTO PANACEA
                                    '******************************************************
                                    If shoOtherTry = 1 Then
                                        ' The stub insert runs only on the first list's pass, and
                                        ' the second list's pass updates the row that the first
                                        ' pass made sure exists.
                                        strSQL = "SELECT " & strKeyName & " FROM " & strTableName(lngRecords)
                                        strSQL = strSQL & " WHERE " & strKeyName & " = '" & strKeyIDSql & "'"
                                        strSQL = strSQL & " AND OnlineID = '" & strOnlineIDSql & "';"
                                        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                                        m_strSQL = strSQL
                                        m_strWhichRead = "X"
                                        ' The "X" read mode leaves the matching destination rows
                                        ' in m_recSelectX.
                                        ReadSyncTo()

                                        ' A missing destination row is created with only the key
                                        ' and OnlineID, so the UPDATE below has a row to fill.
                                        If m_recSelectX.Rows.Count = 0 Then
                                            strSQL = "INSERT INTO " & strTableName(lngRecords) & " ("
                                            strSQL = strSQL & strKeyName & ", OnlineID"
                                            strSQL = strSQL & ") VALUES ("
                                            strSQL = strSQL & "'" & strKeyIDSql & "'"
                                            strSQL = strSQL & ", '" & strOnlineIDSql & "');"
                                            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                                            m_strSQL = strSQL
                                            WriteSyncTo()
                                        End If
                                    End If

                                    ' Field 1 is written without a leading comma and every later
                                    ' field with one. Numeric, bit and money values go in bare,
                                    ' datetimes as a quoted 'yyyy-MM-dd HH:mm:ss' or NULL, and
                                    ' everything else quoted. For example, money Amount "12.5",
                                    ' datetime Opened "" and text Note "it''s" give SET Amount =
                                    ' 12.5, Opened = NULL, Note = 'it''s'.
                                    strSQL = "UPDATE " & strTableName(lngRecords) & " SET "
                                    shoA = 0
                                    If strFieldType(1) = "numeric" Or strFieldType(1) = "bit" Or strFieldType(1) = "money" Then
                                        strSQL = strSQL & strFieldName(1) & " = " & strFieldValue(1)
                                        shoA = 1
                                    End If
                                    If strFieldType(1) = "datetime" Then
                                        If IsDate(strFieldValue(1)) = False Then
                                            strSQL = strSQL & strFieldName(1) & " = " & "NULL"
                                        Else
                                            ' The invariant culture and the fixed pattern keep the
                                            ' literal the same whatever the machine's regional
                                            ' settings are, while IsDate and CDate still parse
                                            ' with the current culture.
                                            strSQL = strSQL & strFieldName(1) & " = '" & "" & CDate(strFieldValue(1)).ToString("yyyy-MM-dd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "'"
                                        End If
                                        shoA = 1
                                    End If
                                    If shoA = 0 Then
                                        strSQL = strSQL & strFieldName(1) & " = '" & strFieldValue(1) & "'"
                                    End If

                                    For lngFields = 2 To shoFieldCount
                                        p_dteSyncOther = Now
                                        System.Windows.Forms.Application.DoEvents()
                                        shoA = 0
                                        If strFieldType(lngFields) = "numeric" Or strFieldType(lngFields) = "bit" Or strFieldType(lngFields) = "money" Then
                                            strSQL = strSQL & ", " & strFieldName(lngFields) & " = " & strFieldValue(lngFields)
                                            shoA = 1
                                        End If
                                        If strFieldType(lngFields) = "datetime" Then
                                            If IsDate(strFieldValue(lngFields)) = False Then
                                                strSQL = strSQL & ", " & strFieldName(lngFields) & " = " & "NULL"
                                            Else
                                                strSQL = strSQL & ", " & strFieldName(lngFields) & " = '" & "" & CDate(strFieldValue(lngFields)).ToString("yyyy-MM-dd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture) & "'"
                                            End If
                                            shoA = 1
                                        End If
                                        If shoA = 0 Then
                                            strSQL = strSQL & ", " & strFieldName(lngFields) & " = '" & strFieldValue(lngFields) & "'"
                                        End If
                                    Next

                                    strSQL = strSQL & " WHERE " & strKeyName & " = '" & strKeyIDSql & "'"
                                    strSQL = strSQL & " AND OnlineID = '" & strOnlineIDSql & "';"
                                    m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                                    m_strSQL = strSQL
                                    ' The UPDATE matches on key and OnlineID, so every destination
                                    ' row with that pair gets the same values.
                                    WriteSyncTo()

                                    '********************************************************************
                                    '****SAVED AND CLOSE ACTION CODE IN PANACEA AS SAVED AND CLOSED******
                                    '********************************************************************

                                    If m_shoWhichOnline <> 6 Then
                                        ' Outside mode 6, and only for these two table names, the
                                        ' same UPDATE text is also run through m_commandW on the W
                                        ' connection, with three attempts like the table-list read
                                        ' above.
                                        If m_strWhichSync = "DranoRenGarnishees" Or m_strWhichSync = "DranoRenCourts" Then
                                            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                                                GetConnectionW()
                                            End If
                                            ' The rows-affected count is not kept, so an UPDATE
                                            ' that matches no row there still counts as success.
                                            m_commandW.CommandText = strSQL
                                            Try
                                                If p_shoNoConnection = 0 Then
                                                    m_commandW.ExecuteNonQuery()
                                                End If
                                            Catch ex As Exception
                                                Thread.Sleep(p_shoTimer * 2)
                                                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                                                    GetConnectionW()
                                                End If
                                                Try
                                                    If p_shoNoConnection = 0 Then
                                                        m_commandW.ExecuteNonQuery()
                                                    End If
                                                Catch ex2 As Exception
                                                    Thread.Sleep(p_shoTimer * 2)
                                                    If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                                                        GetConnectionW()
                                                    End If
                                                    Try
                                                        If p_shoNoConnection = 0 Then
                                                            m_commandW.ExecuteNonQuery()
                                                        End If
                                                    Catch ex3 As Exception
                                                        If p_shoShowError = 1 Then
                                                            MsgBox("DranoRen - " & Name & " - " & "Error Line Number: " & m_strErrorLine & "     " & "Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source &
                                                                   "    " & vbCrLf & "    strSQL = " & strSQL & "       " & "Please contact support at support@syncsupport.example.", MsgBoxStyle.Critical)
                                                        End If
                                                        ' A third failure returns at once, skipping the
                                                        ' remaining tables and pairs as well as the final
                                                        ' delete.
                                                        Exit Sub
                                                    End Try
                                                End Try
                                            End Try
                                        End If
                                    End If

                                    '********************************************************************
                                    '****DONE SAVED AND CLOSE ACTION CODE IN PANACEA AS SAVED AND CLOSED******
                                    '********************************************************************

                                    'NOW INSERT ONTO EVERY ONE ELSES SYNC FILE
                                    '*****************************************
                                    If m_shoWhichOnline = 6 Then

                                        ' Untagged rows for this key and OnlineID are cleared
                                        ' before the inserts below. Those inserts set no Tagged
                                        ' value, so as long as the new rows come out empty or
                                        ' null, repeating this block for each table and list does
                                        ' not stack up copies.
                                        strSQL = "DELETE FROM " & m_strWhichSync
                                        ' Here the key column follows the sync table's name rather
                                        ' than m_strWhichType: only rpsynca, in any case, uses
                                        ' AccountNumber.
                                        If UCase(m_strWhichSync) = UCase("rpsynca") Then
                                            strSQL = strSQL & " WHERE AccountNumber = '" & strKeyIDSql & "'"
                                        Else
                                            strSQL = strSQL & " WHERE IDNumber = '" & strKeyIDSql & "'"
                                        End If
                                        strSQL = strSQL & " AND OnlineID = '" & strOnlineIDSql & "'"
                                        strSQL = strSQL & " AND (Tagged = '' OR Tagged IS NULL);"
                                        m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                                        m_strSQL = strSQL
                                        WriteSyncTo()

                                        ' One row is added for each user in slot shoDownCount of
                                        ' the online-user lists, skipping p_strCompanyID itself.
                                        ' For example, three listed users that include this
                                        ' company give two inserts, with WhoFor set to each of the
                                        ' other two.
                                        For shoA = 1 To p_shoOnlineUsers(shoDownCount)
                                            If p_strOnlineUsers(shoDownCount, shoA) <> p_strCompanyID Then
                                                strSQL = "INSERT INTO " & m_strWhichSync & " ("
                                                If UCase(m_strWhichSync) = UCase("rpsynca") Then
                                                    strSQL = strSQL & "AccountNumber"
                                                Else
                                                    strSQL = strSQL & "IDNumber"
                                                End If
                                                strSQL = strSQL & ", OnlineID, WhoFor"
                                                strSQL = strSQL & ") VALUES ("
                                                strSQL = strSQL & "'" & strKeyIDSql & "'"
                                                strSQL = strSQL & ", '" & strOnlineIDSql & "'"
                                                strSQL = strSQL & ", '" & p_strOnlineUsers(shoDownCount, shoA) & "'"
                                                strSQL = strSQL & ");"
                                                m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
                                                m_strSQL = strSQL
                                                WriteSyncTo()
                                            End If
                                        Next

                                    End If

                                End If

                            End If

                        Next

                    Next

                End If

            Next

            ' This runs only after every pair has been handled. Rows untagged above no longer
            ' carry m_strSyncID, so they remain.
            strSQL = "DELETE FROM " & m_strWhichSync & " WHERE Tagged = '" & m_strSyncID & "'"
            If m_shoWhichOnline = 6 Then
                strSQL = strSQL & ";"
            Else
                ' Outside mode 6 every pair shares the one OnlineID chosen by the first read, so
                ' the last pair's m_strOnlineID covers all of them.
                strSQL = strSQL & " AND OnlineID = '" & m_strOnlineID.Replace("'", "''") & "';"
            End If
            m_strErrorLine = New System.Diagnostics.StackTrace(New System.Diagnostics.StackFrame(True)).GetFrame(0).GetFileLineNumber()
            m_strSQL = strSQL
            WriteSyncFrom()

        End If

    End Sub

End Class
