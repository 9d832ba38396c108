' Runs SQL against the form's OleDb connections with up to three attempts per call, and prunes the
' rows in the m_strWhichSync table that are tagged with m_strSyncID. ReadW and ReadWTick fill the
' shared m_recSelectW table from m_strSQL or m_strSQLTick. WriteMain executes m_strSQL on
' m_Connection, and WriteOnline executes it on one of five connections picked by m_shoWhichOnline.
' Only10Main and LO10Online build each query in m_strSQL right before a read or write call, so
' every call consumes whatever that shared field holds at that moment. The pruners report through
' m_shoReDo, and the read and write helpers return without querying when p_shoNoConnection is 1.
Partial Public Class frmSyncRIH
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Fills m_recSelectW from m_strSQL with up to three attempts, pausing p_shoTimer * 2
    ''' milliseconds before the second and third. For example, p_shoTimer = 500 gives two 1000 ms
    ''' pauses. Unlike the write methods, the connection is not rechecked between attempts. A third
    ''' failure sets m_shoStartTimer to 1 and returns, leaving the form open.
    ''' </summary>
    Private Sub ReadW()
        ' Cleared before the no-connection check, so a skipped read leaves callers with an empty
        ' table rather than the previous call's rows.
        m_recSelectW.Clear()
        ' Only the value 1 returns here. Any other nonzero value still reopens the connection, but
        ' every Fill below is then skipped, so the table stays empty without an exception.
        If p_shoNoConnection = 1 Then Return
        ' Reconnects only when the state is Closed or Broken; an Open connection is used as it is.
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If
        ' A new adapter is built on every call so it carries the current m_strSQL text.
        m_daDataAdapterW = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionW)
        Try
            ' Each attempt clears again so any rows left by a failed attempt are not mixed with
            ' the retry's rows.
            m_recSelectW.Clear()
            If p_shoNoConnection = 0 Then m_daDataAdapterW.Fill(m_recSelectW)
        Catch ex As Exception
            ' Waits before retrying, on the calling thread, so the form does not respond during
            ' the pause.
            Threading.Thread.Sleep(p_shoTimer * 2)
            Try
                m_recSelectW.Clear()
                If p_shoNoConnection = 0 Then m_daDataAdapterW.Fill(m_recSelectW)
            Catch exx As Exception
                Threading.Thread.Sleep(p_shoTimer * 2)
                Try
                    m_recSelectW.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterW.Fill(m_recSelectW)
                Catch exxx As Exception
                    ' Shown only when p_shoShowError is 1. The text includes m_strErrorLine,
                    ' m_shoWhichOnline and m_strSQLTick for context.
                    If p_shoShowError = 1 Then MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & m_shoWhichOnline & "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exxx.Message & "    " & exxx.StackTrace & "    " & exxx.Source & "    " & vbCrLf & "    m_strSQLTick = " & m_strSQLTick & "       Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                    ' After three failures the caller gets no exception; m_shoStartTimer = 1 is
                    ' the only signal.
                    m_shoStartTimer = 1
                    Return
                End Try
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Performs the same three-attempt read as ReadW, but runs m_strSQLTick through its own
    ''' adapter, m_daDataAdapterWTick. It fills the same m_recSelectW table, so a tick read replaces
    ''' whatever ReadW last loaded. A third failure closes the form instead of setting
    ''' m_shoStartTimer.
    ''' </summary>
    Private Sub ReadWTick()
        m_recSelectW.Clear()
        If p_shoNoConnection = 1 Then Return
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If
        ' The connection is shared with ReadW; only the adapter and the SQL field differ.
        m_daDataAdapterWTick = New OleDb.OleDbDataAdapter(m_strSQLTick, m_ConnectionW)
        Try
            m_recSelectW.Clear()
            If p_shoNoConnection = 0 Then m_daDataAdapterWTick.Fill(m_recSelectW)
        Catch ex As Exception
            Threading.Thread.Sleep(p_shoTimer * 2)
            Try
                m_recSelectW.Clear()
                If p_shoNoConnection = 0 Then m_daDataAdapterWTick.Fill(m_recSelectW)
            Catch exx As Exception
                Threading.Thread.Sleep(p_shoTimer * 2)
                Try
                    m_recSelectW.Clear()
                    If p_shoNoConnection = 0 Then m_daDataAdapterWTick.Fill(m_recSelectW)
                Catch exxx As Exception
                    If p_shoShowError = 1 Then MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & m_shoWhichOnline & "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exxx.Message & "    " & exxx.StackTrace & "    " & exxx.Source & "    " & vbCrLf & "    m_strSQLTick = " & m_strSQLTick & "       Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                    ' Closing the form is the outcome of three failed tick reads.
                    Me.Close()
                End Try
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Executes m_strSQL on m_Connection through m_command and stores the affected-row count in
    ''' m_lngReturn. It makes up to three attempts; each retry waits p_shoTimer * 2 ms and reopens
    ''' the connection if it is Closed or Broken. The form closes after the third failure. Because
    ''' m_lngReturn is assigned only on success, after a total failure it still holds the previous
    ''' call's count.
    ''' </summary>
    Private Sub WriteMain()
        If p_shoNoConnection = 1 Then Return
        If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
            GetConnection()
        End If
        ' The command object is reused across calls; only its text changes.
        m_command.CommandText = m_strSQL
        Try
            If p_shoNoConnection = 0 Then m_lngReturn = m_command.ExecuteNonQuery()
        Catch ex As Exception
            Threading.Thread.Sleep(p_shoTimer * 2)
            ' Reconnecting before the retry lets a dropped connection recover between attempts,
            ' which the read methods above do not do.
            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                GetConnection()
            End If
            Try
                If p_shoNoConnection = 0 Then m_lngReturn = m_command.ExecuteNonQuery()
            Catch exx As Exception
                Threading.Thread.Sleep(p_shoTimer * 2)
                If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                    GetConnection()
                End If
                Try
                    If p_shoNoConnection = 0 Then m_lngReturn = m_command.ExecuteNonQuery()
                Catch exxx As Exception
                    If p_shoShowError = 1 Then
                        ' Lock and concurrent-edit messages are matched case-insensitively by
                        ' upper-casing both sides and are not shown. The form still closes for
                        ' them below.
                        If InStr(UCase(exxx.Message), UCase("could not update; currently locked")) = 0 And InStr(UCase(exxx.Message), UCase("same data at the same time")) = 0 Then MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "    WriteMain sub     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exxx.Message & "    " & exxx.StackTrace & "    " & exxx.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                    End If
                    ' Reached only after three failed attempts, whether or not a message was
                    ' shown.
                    Me.Close()
                End Try
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Executes m_strSQL on one of five online connections, DB1 to DB5, chosen by m_shoWhichOnline.
    ''' It uses the same three-attempt, reconnect-and-wait pattern as WriteMain and closes the form
    ''' after the third failure. A value of 0 or below falls back to connection 1; for example, 3
    ''' uses m_commandDB3 and 0 uses m_commandDB1. A value above 5 matches no case, so nothing runs
    ''' and m_lngReturn is unchanged.
    ''' </summary>
    Private Sub WriteOnline()
        Dim shoUseOnline As Short = 1
        If m_shoWhichOnline > 0 Then shoUseOnline = m_shoWhichOnline
        ' This check comes after the fallback but before m_shoUseDatabase is set, so a skipped
        ' write leaves m_shoUseDatabase unchanged.
        If p_shoNoConnection = 1 Then Return
        ' m_shoUseDatabase is set before OnlineSQL runs, and the command text is taken from
        ' m_strSQL only after OnlineSQL returns.
        m_shoUseDatabase = shoUseOnline
        OnlineSQL()
        Select Case shoUseOnline
            Case 1
                ' Every branch follows the same order: make sure the connection is usable, set the
                ' command text, then attempt.
                If (m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken) Then
                    GetConnectionDB1()
                End If
                m_commandDB1.CommandText = m_strSQL
                Try
                    ' m_lngReturn receives the affected-row count only when an attempt succeeds.
                    If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB1.ExecuteNonQuery()
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If (m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken) Then
                        GetConnectionDB1()
                    End If
                    Try
                        If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB1.ExecuteNonQuery()
                    Catch exx As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If (m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken) Then
                            GetConnectionDB1()
                        End If
                        Try
                            If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB1.ExecuteNonQuery()
                        Catch exxx As Exception
                            If p_shoShowError = 1 Then MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exxx.Message & "    " & exxx.StackTrace & "    " & exxx.Source & "    " & vbCrLf & "    m_strSQLTick = " & m_strSQLTick & "       Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                            Me.Close()
                        End Try
                    End Try
                End Try
            ' Uses m_ConnectionDB2 and m_commandDB2 with the identical retry sequence.
            Case 2
                If (m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken) Then
                    GetConnectionDB2()
                End If
                m_commandDB2.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB2.ExecuteNonQuery()
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If (m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken) Then
                        GetConnectionDB2()
                    End If
                    Try
                        If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB2.ExecuteNonQuery()
                    Catch exx As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If (m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken) Then
                            GetConnectionDB2()
                        End If
                        Try
                            If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB2.ExecuteNonQuery()
                        Catch exxx As Exception
                            If p_shoShowError = 1 Then MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exxx.Message & "    " & exxx.StackTrace & "    " & exxx.Source & "    " & vbCrLf & "    m_strSQLTick = " & m_strSQLTick & "       Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                            Me.Close()
                        End Try
                    End Try
                End Try
            ' Uses m_ConnectionDB3 and m_commandDB3 with the identical retry sequence.
            Case 3
                If (m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken) Then
                    GetConnectionDB3()
                End If
                m_commandDB3.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB3.ExecuteNonQuery()
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If (m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken) Then
                        GetConnectionDB3()
                    End If
                    Try
                        If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB3.ExecuteNonQuery()
                    Catch exx As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If (m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken) Then
                            GetConnectionDB3()
                        End If
                        Try
                            If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB3.ExecuteNonQuery()
                        Catch exxx As Exception
                            If p_shoShowError = 1 Then MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exxx.Message & "    " & exxx.StackTrace & "    " & exxx.Source & "    " & vbCrLf & "    m_strSQLTick = " & m_strSQLTick & "       Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                            Me.Close()
                        End Try
                    End Try
                End Try
            ' Uses m_ConnectionDB4 and m_commandDB4 with the identical retry sequence.
            Case 4
                If (m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken) Then
                    GetConnectionDB4()
                End If
                m_commandDB4.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB4.ExecuteNonQuery()
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If (m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken) Then
                        GetConnectionDB4()
                    End If
                    Try
                        If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB4.ExecuteNonQuery()
                    Catch exx As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If (m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken) Then
                            GetConnectionDB4()
                        End If
                        Try
                            If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB4.ExecuteNonQuery()
                        Catch exxx As Exception
                            If p_shoShowError = 1 Then MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exxx.Message & "    " & exxx.StackTrace & "    " & exxx.Source & "    " & vbCrLf & "    m_strSQLTick = " & m_strSQLTick & "       Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                            Me.Close()
                        End Try
                    End Try
                End Try
            ' 5 is the highest connection number handled; larger values fall through the Select.
            Case 5
                If (m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken) Then
                    GetConnectionDB5()
                End If
                m_commandDB5.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB5.ExecuteNonQuery()
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If (m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken) Then
                        GetConnectionDB5()
                    End If
                    Try
                        If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB5.ExecuteNonQuery()
                    Catch exx As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If (m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken) Then
                            GetConnectionDB5()
                        End If
                        Try
                            If p_shoNoConnection = 0 Then m_lngReturn = m_commandDB5.ExecuteNonQuery()
                        Catch exxx As Exception
                            If p_shoShowError = 1 Then MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & exxx.Message & "    " & exxx.StackTrace & "    " & exxx.Source & "    " & vbCrLf & "    m_strSQLTick = " & m_strSQLTick & "       Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                            Me.Close()
                        End Try
                    End Try
                End Try
        End Select
    End Sub

    ''' <summary>
    ''' Trims the rows tagged with m_strSyncID in m_strWhichSync when more than seven are tagged. If
    ''' there are over 30 tagged rows and they outnumber their distinct RecordID/WhichTable pairs,
    ''' each pair's rows after the first returned one are deleted, all tags are cleared and
    ''' m_shoReDo is set to 1. Otherwise only the first seven returned rows stay tagged. For
    ''' example, 40 rows over 25 pairs delete duplicates, 20 rows keep 7 and untag 13, and 5 rows
    ''' change nothing.
    ''' </summary>
    Private Sub Only10Main()
        Dim lngNew As Int64
        Dim lngTable As Int64
        Dim strRecordID As String
        Dim strTable As String
        Dim lngNewCount As Int64
        Dim strTagged(7) As String

        Dim strCountFieldName As String = "RecordID"

        ' Reset at the start so m_shoReDo is 1 only when the delete path ran in this call.
        m_shoReDo = 0
        ' The code below reads the distinct pairs from m_recSelectCount, and their count is
        ' compared with the total tagged rows to detect duplicates.
        m_strSQL = "SELECT DISTINCT " & strCountFieldName & ", WhichTable FROM " & m_strWhichSync
        m_strSQL = m_strSQL & " WHERE Tagged = '" & m_strSyncID & "';"
        ReadMainCount()

        Dim shoDoIt As Short = 1

        ' m_recSelectMain then holds one row per tagged record, giving both the total count and
        ' the AutoNumbers used by the keep-seven path.
        m_strSQL = "SELECT AutoNumber FROM " & m_strWhichSync
        m_strSQL = m_strSQL & " WHERE Tagged = '" & m_strSyncID & "';"
        ReadMain()
        If m_recSelectMain.Rows.Count > 7 Then
            If shoDoIt = 1 Then
                ' More rows than pairs means at least one pair appears more than once. The extra
                ' requirement of over 30 rows sends smaller sets to the keep-seven path even when
                ' duplicates exist.
                If m_recSelectMain.Rows.Count > m_recSelectCount.Rows.Count And m_recSelectMain.Rows.Count > 30 Then
                    For lngTable = 0 To m_recSelectCount.Rows.Count - 1
                        p_strLabel1 = "In Only10Main - First Loop: " & lngTable & " of " & m_recSelectCount.Rows.Count
                        ' Row values are trimmed before being put into SQL, so stray spaces in the
                        ' table do not stop the match.
                        strRecordID = Trim(m_recSelectCount.Rows(lngTable).Item(strCountFieldName).ToString)
                        strTable = Trim(m_recSelectCount.Rows(lngTable).Item("WhichTable").ToString)
                        m_strSQL = "SELECT AutoNumber FROM " & m_strWhichSync
                        m_strSQL = m_strSQL & " WHERE Tagged = '" & m_strSyncID & "'"
                        ' Values read back from rows have single quotes doubled so they can sit
                        ' inside quoted SQL literals.
                        m_strSQL = m_strSQL & " AND WhichTable = '" & Replace(strTable, "'", "''") & "'"
                        m_strSQL = m_strSQL & " AND " & strCountFieldName & " = '" & Replace(strRecordID, "'", "''") & "';"
                        ReadMainCount1()
                        ' A pair with one row has nothing to delete. Row 0 is always kept and rows
                        ' 1 onward are removed, so which row survives depends on the returned
                        ' order, which has no ORDER BY.
                        If m_recSelectCount1.Rows.Count > 1 Then
                            For lngNew = 1 To m_recSelectCount1.Rows.Count - 1
                                p_strLabel5 = "In Only10Main - Second Loop: " & lngNew & " of " & m_recSelectCount1.Rows.Count
                                ' lngNewCount is still 0 on this path, so slot 0 only holds each
                                ' AutoNumber long enough to build the delete.
                                strTagged(lngNewCount) = Trim(m_recSelectCount1.Rows(lngNew).Item("AutoNumber").ToString)
                                ' AutoNumber is placed unquoted, as a numeric value.
                                m_strSQL = "DELETE FROM " & m_strWhichSync & " WHERE AutoNumber = " & Trim(strTagged(lngNewCount)) & ";"
                                WriteMain()
                            Next
                        End If
                    Next
                    ' After deduplication every remaining tagged row is untagged, so nothing stays
                    ' tagged when m_shoReDo reports that the delete path ran.
                    m_strSQL = "UPDATE " & m_strWhichSync & " SET Tagged = ''"
                    m_strSQL = m_strSQL & " WHERE Tagged = '" & m_strSyncID & "';"
                    WriteMain()
                    m_shoReDo = 1
                    Return
                Else
                    ' At least eight rows exist on this path, so indexes 0 to 6 are valid; these
                    ' seven AutoNumbers keep their tag.
                    For lngNewCount = 0 To 6
                        strTagged(lngNewCount) = Trim(m_recSelectMain.Rows(lngNewCount).Item("AutoNumber").ToString)
                    Next

                    ' The parentheses wrap the whole condition, so only rows that carry this
                    ' sync's tag and are not among the seven kept ones are untagged.
                    m_strSQL = "UPDATE " & m_strWhichSync & " SET Tagged = '' WHERE"
                    m_strSQL = m_strSQL & " (AutoNumber <> " & strTagged(0)
                    m_strSQL = m_strSQL & " AND AutoNumber <> " & strTagged(1)
                    m_strSQL = m_strSQL & " AND AutoNumber <> " & strTagged(2)
                    m_strSQL = m_strSQL & " AND AutoNumber <> " & strTagged(3)
                    m_strSQL = m_strSQL & " AND AutoNumber <> " & strTagged(4)
                    m_strSQL = m_strSQL & " AND AutoNumber <> " & strTagged(5)
                    m_strSQL = m_strSQL & " AND AutoNumber <> " & strTagged(6)
                    m_strSQL = m_strSQL & " AND Tagged = '" & m_strSyncID & "');"
                    WriteMain()
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Applies the same pruning as Only10Main, but limits every query and the final untag to WhoFor
    ''' = p_strCompanyID and OnlineID = p_strOnlineID(m_shoWhichOnline). Reads go through
    ''' ReadOnlineCount, ReadOnline and ReadOnlineCount1, and writes through WriteOnline. It shares
    ''' m_recSelectCount, m_recSelectCount1 and m_shoReDo with Only10Main, so each call overwrites
    ''' what the other left there.
    ''' </summary>
    Private Sub LO10Online()
        ' Progress text in p_strLabel1 and p_strLabel5 marks each stage and loop position.
        p_strLabel5 = "In LO10Online - Before 1st Select"
        Dim lngNewCount As Int64
        Dim lngNew As Int64
        Dim lngTable As Int64
        Dim strRecordID As String
        Dim strTable As String
        Dim strTagged(7) As String

        Dim strCountFieldName As String = "RecordID"

        ' Reset so m_shoReDo reports only this call's delete path.
        m_shoReDo = 0
        m_strSQL = "SELECT DISTINCT " & strCountFieldName & ", WhichTable FROM " & m_strWhichSync
        m_strSQL = m_strSQL & " WHERE Tagged = '" & m_strSyncID & "'"
        m_strSQL = m_strSQL & " AND WhoFor = '" & p_strCompanyID & "'"
        ' The same m_shoWhichOnline value filters by OnlineID here and, inside WriteOnline, picks
        ' the connection the writes use.
        m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(m_shoWhichOnline) & "';"
        ReadOnlineCount()

        Dim shoDoIt As Short = 1

        p_strLabel5 = "In LO10Online - Before 2nd Select"
        m_strSQL = "SELECT AutoNumber FROM " & m_strWhichSync
        m_strSQL = m_strSQL & " WHERE Tagged = '" & m_strSyncID & "'"
        m_strSQL = m_strSQL & " AND WhoFor = '" & p_strCompanyID & "'"
        m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(m_shoWhichOnline) & "';"
        ReadOnline()
        ' The thresholds match Only10Main: more than 7 scoped rows to act at all, and more than 30
        ' plus more rows than pairs to delete duplicates.
        If m_recSelectOnline.Rows.Count > 7 Then
            p_strLabel5 = "In LO10Online - Before 3rd Select"
            If shoDoIt = 1 Then
                If m_recSelectOnline.Rows.Count > m_recSelectCount.Rows.Count And m_recSelectOnline.Rows.Count > 30 Then
                    For lngTable = 0 To m_recSelectCount.Rows.Count - 1
                        strRecordID = Trim(m_recSelectCount.Rows(lngTable).Item(strCountFieldName).ToString)
                        strTable = Trim(m_recSelectCount.Rows(lngTable).Item("WhichTable").ToString)
                        p_strLabel1 = "In LO10Online - First Loop: " & lngTable & " of " & m_recSelectCount.Rows.Count
                        m_strSQL = "SELECT AutoNumber FROM " & m_strWhichSync
                        m_strSQL = m_strSQL & " WHERE Tagged = '" & m_strSyncID & "'"
                        ' RecordID and WhichTable come from the pairs result and are
                        ' quote-escaped; the company and online ID filters repeat the outer scope.
                        m_strSQL = m_strSQL & " AND " & strCountFieldName & " = '" & Replace(strRecordID, "'", "''") & "'"
                        m_strSQL = m_strSQL & " AND WhichTable = '" & Replace(strTable, "'", "''") & "'"
                        m_strSQL = m_strSQL & " AND WhoFor = '" & p_strCompanyID & "'"
                        m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(m_shoWhichOnline) & "';"
                        ReadOnlineCount1()
                        ' Row 0 of each pair is kept and rows 1 onward are deleted, in the order
                        ' the query returns them.
                        If m_recSelectCount1.Rows.Count > 1 Then
                            For lngNew = 1 To m_recSelectCount1.Rows.Count - 1
                                p_strLabel5 = "In LO10Online - Second Loop: " & lngNew & " of " & m_recSelectCount1.Rows.Count
                                strTagged(lngNewCount) = Trim(m_recSelectCount1.Rows(lngNew).Item("AutoNumber").ToString)
                                ' The delete matches on AutoNumber alone; that AutoNumber was
                                ' taken from a row already filtered by company and online ID.
                                m_strSQL = "DELETE FROM " & m_strWhichSync & " WHERE AutoNumber = " & Trim(strTagged(lngNewCount)) & ";"
                                WriteOnline()
                            Next
                        End If
                    Next
                    ' Clears every tag this sync left within the company and online ID scope, then
                    ' flags the delete path through m_shoReDo.
                    m_strSQL = "UPDATE " & m_strWhichSync & " SET Tagged = ''"
                    m_strSQL = m_strSQL & " WHERE Tagged = '" & m_strSyncID & "'"
                    m_strSQL = m_strSQL & " AND WhoFor = '" & p_strCompanyID & "'"
                    m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(m_shoWhichOnline) & "';"
                    WriteOnline()
                    m_shoReDo = 1
                    Return
                Else
                    ' These seven AutoNumbers from the scoped result keep their tag.
                    For lngNewCount = 0 To 6
                        strTagged(lngNewCount) = Trim(m_recSelectOnline.Rows(lngNewCount).Item("AutoNumber").ToString)
                    Next
                    ' The exclusion list sits inside the same parentheses as the company, online
                    ' ID and tag filters, so untagging stays within this company's rows for this
                    ' online ID.
                    m_strSQL = "UPDATE " & m_strWhichSync & " SET Tagged = '' WHERE"
                    m_strSQL = m_strSQL & " (AutoNumber <> " & strTagged(0)
                    m_strSQL = m_strSQL & " AND AutoNumber <> " & strTagged(1)
                    m_strSQL = m_strSQL & " AND AutoNumber <> " & strTagged(2)
                    m_strSQL = m_strSQL & " AND AutoNumber <> " & strTagged(3)
                    m_strSQL = m_strSQL & " AND AutoNumber <> " & strTagged(4)
                    m_strSQL = m_strSQL & " AND AutoNumber <> " & strTagged(5)
                    m_strSQL = m_strSQL & " AND AutoNumber <> " & strTagged(6)
                    m_strSQL = m_strSQL & " AND WhoFor = '" & p_strCompanyID & "'"
                    m_strSQL = m_strSQL & " AND OnlineID = '" & p_strOnlineID(m_shoWhichOnline) & "'"
                    m_strSQL = m_strSQL & " AND Tagged = '" & m_strSyncID & "');"
                    WriteOnline()
                End If
            End If
        End If
    End Sub

End Class
