' Runs database work for the sync form using one fixed three-attempt pattern: ReadOnlineCount1
' fills m_recSelectCount1 from one of five numbered connections, ReadW and ReadWTick fill
' m_recSelectW from m_ConnectionW, and WriteMain executes a non-query on m_Connection. The caller
' must set m_strSQL first (m_strSQLTick for ReadWTick), and for ReadOnlineCount1 also
' m_shoWhichOnline, because each sub builds its adapter or command text from them on entry. Every
' attempt requires p_shoNoConnection = 0. Each retry waits p_shoTimer * 2 milliseconds and calls
' the matching GetConnection routine for a Closed or Broken connection. p_shoShowError decides
' whether a final failure is reported. A third failure ends in Me.Close or in p_shoCloseSyncRI =
' 1, and the final Catch does not rethrow.
Imports System.Data.OleDb
Partial Public Class frmSyncRI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads m_strSQL from the server chosen by m_shoWhichOnline into m_recSelectCount1, making up
    ''' to three attempts with a pause before each retry. Each Case repeats the same steps against
    ''' its own connection, so a change to one must be copied to all five.
    ''' </summary>
    Private Sub ReadOnlineCount1()

        ' Clearing before the no-connection test means a skipped read leaves an empty table rather
        ' than the previous rows.
        m_recSelectCount1.Clear()

        ' Only the value 1 leaves here. Any other value that is not 0 still opens the connection
        ' and builds the adapter below, but every Fill is skipped because each one requires
        ' p_shoNoConnection = 0, so the table ends empty and no error is raised.
        If p_shoNoConnection = 1 Then Exit Sub

        ' Server 1 is the default, used unless m_shoWhichOnline is positive.
        Dim shoOnlineServer As Short = 1

        ' Zero or a negative value falls back to server 1. A value above 5 matches no Case, so
        ' nothing is read and the table stays empty.
        If m_shoWhichOnline > 0 Then
            ' For example, m_shoWhichOnline = 3 is copied here and Case 3 reads through
            ' m_ConnectionDB3. This sub only reads m_shoWhichOnline and never changes it.
            shoOnlineServer = m_shoWhichOnline
        End If

        ' The five Cases differ only in which connection field and which GetConnectionDB routine
        ' they use; the attempt count, pauses and failure handling are identical in each.
        Select Case shoOnlineServer
            Case 1
                ' Only a Closed or Broken connection is reopened; one in any other state is used
                ' as it is.
                If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                    ' The adapter is built only after this call, so it is bound to whatever object
                    ' m_ConnectionDB1 holds once the reconnect routine has run.
                    GetConnectionDB1()
                End If
                ' A fresh adapter replaces the previous one on every call and takes the text of
                ' m_strSQL at this moment, so assigning m_strSQL afterwards does not change this
                ' read. If the connection is still closed when Fill runs, Fill opens it for the
                ' read and closes it again.
                m_daDataAdapterOnlineCount1 = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB1)
                ' Fill adds to rows already in the table, so every attempt clears it first.
                ' Without this, rows from a failed attempt would sit beside the retried ones.
                m_recSelectCount1.Clear()
                ' First of three attempts; any exception from Fill moves control to the first
                ' retry below.
                Try
                    ' The flag is tested again before every attempt. If it turns 1 during a pause,
                    ' the remaining attempts make no call and leave the table empty.
                    If p_shoNoConnection = 0 Then
                        ' The row count that Fill returns is discarded, so callers learn the
                        ' result only from the rows in m_recSelectCount1.
                        m_daDataAdapterOnlineCount1.Fill(m_recSelectCount1)
                    End If
                Catch ex As Exception
                    ' The pause is p_shoTimer * 2 milliseconds and blocks the calling thread. With
                    ' p_shoTimer = 500 each retry waits 1000 ms, so a read that fails three times
                    ' waits 2000 ms in all before giving up.
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                    ' A failed Fill can leave the connection Broken, so its state is tested again
                    ' after the pause and before the second attempt.
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        GetConnectionDB1()
                    End If
                    ' Second attempt, using the same adapter and SQL text as the first.
                    Try
                        m_recSelectCount1.Clear()
                        If p_shoNoConnection = 0 Then
                            m_daDataAdapterOnlineCount1.Fill(m_recSelectCount1)
                        End If
                    Catch exErr As Exception
                        ' Second pause, again p_shoTimer * 2 milliseconds. With p_shoTimer = 0
                        ' there is no wait, and the retries follow at once.
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                            GetConnectionDB1()
                        End If
                        ' Third and last attempt. A failure here is not retried and is not
                        ' rethrown to the caller.
                        Try
                            m_recSelectCount1.Clear()
                            If p_shoNoConnection = 0 Then
                                m_daDataAdapterOnlineCount1.Fill(m_recSelectCount1)
                            End If
                        Catch exErr1 As Exception
                            ' Only p_shoShowError = 1 shows the message; 0 or any other value
                            ' keeps the failure silent.
                            If p_shoShowError = 1 Then
                                ' Deadlock errors are never shown; the word is matched anywhere in
                                ' the message without regard to case. They still close the form
                                ' below.
                                If InStr(UCase(exErr1.Message), UCase("Deadlock")) = 0 Then
                                    ' MsgBox is modal, so Me.Close below waits until the user
                                    ' dismisses it. The text carries the form name,
                                    ' m_strErrorLine, m_shoWhichOnline and the Err.Number set on
                                    ' entering this Catch. It adds the message, stack trace and
                                    ' source of exErr1, followed by m_strSQLTick.
                                    MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & m_shoWhichOnline & "      " & "Run Time Error Number: " & Trim$(Str$(Err.Number)) & "    " & exErr1.Message & "    " & exErr1.StackTrace & "    " & exErr1.Source & "    " & vbNewLine & "    m_strSQLTick = " & m_strSQLTick & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)

                                End If
                            End If
                            ' The form closes after the third failure whether or not a message was
                            ' shown. The sub then returns with m_recSelectCount1 empty.
                            Me.Close()
                        End Try
                    End Try
                End Try

            ' Cases 2 to 5 repeat Case 1 line for line, each with its own numbered connection and
            ' GetConnectionDB routine.
            Case 2
                If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                    GetConnectionDB2()
                End If
                m_daDataAdapterOnlineCount1 = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB2)
                m_recSelectCount1.Clear()
                Try
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterOnlineCount1.Fill(m_recSelectCount1)
                    End If
                Catch ex As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                        GetConnectionDB2()
                    End If
                    Try
                        m_recSelectCount1.Clear()
                        If p_shoNoConnection = 0 Then
                            m_daDataAdapterOnlineCount1.Fill(m_recSelectCount1)
                        End If
                    Catch exErr As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                            GetConnectionDB2()
                        End If
                        Try
                            m_recSelectCount1.Clear()
                            If p_shoNoConnection = 0 Then
                                m_daDataAdapterOnlineCount1.Fill(m_recSelectCount1)
                            End If
                        Catch exErr1 As Exception
                            If p_shoShowError = 1 Then
                                If InStr(UCase(exErr1.Message), UCase("Deadlock")) = 0 Then
                                    MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & m_shoWhichOnline & "      " & "Run Time Error Number: " & Trim$(Str$(Err.Number)) & "    " & exErr1.Message & "    " & exErr1.StackTrace & "    " & exErr1.Source & "    " & vbNewLine & "    m_strSQLTick = " & m_strSQLTick & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)

                                End If
                            End If
                            Me.Close()
                        End Try
                    End Try
                End Try

            Case 3
                If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                    GetConnectionDB3()
                End If
                m_daDataAdapterOnlineCount1 = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB3)
                m_recSelectCount1.Clear()
                Try
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterOnlineCount1.Fill(m_recSelectCount1)
                    End If
                Catch ex As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                        GetConnectionDB3()
                    End If
                    Try
                        m_recSelectCount1.Clear()
                        If p_shoNoConnection = 0 Then
                            m_daDataAdapterOnlineCount1.Fill(m_recSelectCount1)
                        End If
                    Catch exErr As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                            GetConnectionDB3()
                        End If
                        Try
                            m_recSelectCount1.Clear()
                            If p_shoNoConnection = 0 Then
                                m_daDataAdapterOnlineCount1.Fill(m_recSelectCount1)
                            End If
                        Catch exErr1 As Exception
                            If p_shoShowError = 1 Then
                                If InStr(UCase(exErr1.Message), UCase("Deadlock")) = 0 Then
                                    MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & m_shoWhichOnline & "      " & "Run Time Error Number: " & Trim$(Str$(Err.Number)) & "    " & exErr1.Message & "    " & exErr1.StackTrace & "    " & exErr1.Source & "    " & vbNewLine & "    m_strSQLTick = " & m_strSQLTick & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)

                                End If
                            End If
                            Me.Close()
                        End Try
                    End Try
                End Try

            Case 4
                If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                    GetConnectionDB4()
                End If
                m_daDataAdapterOnlineCount1 = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB4)
                m_recSelectCount1.Clear()
                Try
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterOnlineCount1.Fill(m_recSelectCount1)
                    End If
                Catch ex As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                        GetConnectionDB4()
                    End If
                    Try
                        m_recSelectCount1.Clear()
                        If p_shoNoConnection = 0 Then
                            m_daDataAdapterOnlineCount1.Fill(m_recSelectCount1)
                        End If
                    Catch exErr As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                            GetConnectionDB4()
                        End If
                        Try
                            m_recSelectCount1.Clear()
                            If p_shoNoConnection = 0 Then
                                m_daDataAdapterOnlineCount1.Fill(m_recSelectCount1)
                            End If
                        Catch exErr1 As Exception
                            If p_shoShowError = 1 Then
                                If InStr(UCase(exErr1.Message), UCase("Deadlock")) = 0 Then
                                    MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & m_shoWhichOnline & "      " & "Run Time Error Number: " & Trim$(Str$(Err.Number)) & "    " & exErr1.Message & "    " & exErr1.StackTrace & "    " & exErr1.Source & "    " & vbNewLine & "    m_strSQLTick = " & m_strSQLTick & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)

                                End If
                            End If
                            Me.Close()
                        End Try
                    End Try
                End Try

            Case 5
                If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                    GetConnectionDB5()
                End If
                m_daDataAdapterOnlineCount1 = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB5)
                m_recSelectCount1.Clear()
                Try
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterOnlineCount1.Fill(m_recSelectCount1)
                    End If
                Catch ex As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                        GetConnectionDB5()
                    End If
                    Try
                        m_recSelectCount1.Clear()
                        If p_shoNoConnection = 0 Then
                            m_daDataAdapterOnlineCount1.Fill(m_recSelectCount1)
                        End If
                    Catch exErr As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                            GetConnectionDB5()
                        End If
                        Try
                            m_recSelectCount1.Clear()
                            If p_shoNoConnection = 0 Then
                                m_daDataAdapterOnlineCount1.Fill(m_recSelectCount1)
                            End If
                        Catch exErr1 As Exception
                            If p_shoShowError = 1 Then
                                If InStr(UCase(exErr1.Message), UCase("Deadlock")) = 0 Then
                                    MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & m_shoWhichOnline & "      " & "Run Time Error Number: " & Trim$(Str$(Err.Number)) & "    " & exErr1.Message & "    " & exErr1.StackTrace & "    " & exErr1.Source & "    " & vbNewLine & "    m_strSQLTick = " & m_strSQLTick & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)

                                End If
                            End If
                            Me.Close()
                        End Try
                    End Try
                End Try

        End Select

    End Sub

    ''' <summary>
    ''' Reads m_strSQL from the working store into m_recSelectW, making up to three attempts with a
    ''' pause before each retry.
    ''' </summary>
    Private Sub ReadW()

        ' Cleared before the no-connection exit, so a skipped read hands back no rows rather than
        ' the previous result.
        m_recSelectW.Clear()

        ' Only 1 exits here. Any other non-zero value still opens m_ConnectionW and builds the
        ' adapter, then skips each Fill.
        If p_shoNoConnection = 1 Then Exit Sub

        ' ReadW has no server choice: it always uses m_ConnectionW, whatever m_shoWhichOnline
        ' holds.
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If
        ' m_daDataAdapterW is rebuilt from m_strSQL on every call, so m_strSQL must hold the query
        ' for this connection before ReadW runs.
        m_daDataAdapterW = New OleDbDataAdapter(m_strSQL, m_ConnectionW)
        Try
            ' The table is cleared again inside the Try, so the first attempt follows the same
            ' clear-then-fill order as the retries.
            m_recSelectW.Clear()
            If p_shoNoConnection = 0 Then
                m_daDataAdapterW.Fill(m_recSelectW)
            End If
        Catch ex As Exception
            System.Threading.Thread.Sleep(p_shoTimer * 2)
            ' A Closed or Broken m_ConnectionW is reopened before each retry.
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            Try
                m_recSelectW.Clear()
                If p_shoNoConnection = 0 Then
                    m_daDataAdapterW.Fill(m_recSelectW)
                End If
            Catch exErr As Exception
                ' Second pause; like the first, it blocks the calling thread for p_shoTimer * 2
                ' milliseconds.
                System.Threading.Thread.Sleep(p_shoTimer * 2)
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                    GetConnectionW()
                End If
                Try
                    m_recSelectW.Clear()
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterW.Fill(m_recSelectW)
                    End If
                Catch exErr1 As Exception
                    ' Same reporting rule as ReadOnlineCount1: only p_shoShowError = 1 can show a
                    ' message, and messages containing "Deadlock" are skipped.
                    If p_shoShowError = 1 Then
                        If InStr(UCase(exErr1.Message), UCase("Deadlock")) = 0 Then
                            MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & m_shoWhichOnline & "      " & "Run Time Error Number: " & Trim$(Str$(Err.Number)) & "    " & exErr1.Message & "    " & exErr1.StackTrace & "    " & exErr1.Source & "    " & vbNewLine & "    m_strSQLTick = " & m_strSQLTick & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)

                        End If
                    End If
                    ' Closing the form is the only failure signal ReadW gives. The sub then
                    ' returns normally, with whatever the failed third attempt left in
                    ' m_recSelectW and no exception reaching the caller.
                    Me.Close()
                End Try

            End Try
        End Try

    End Sub


    ''' <summary>
    ''' Works like ReadW but runs m_strSQLTick through its own adapter. The third failure sets
    ''' p_shoCloseSyncRI instead of closing the form, because SyncRI calls it on its own thread.
    ''' </summary>
    Private Sub ReadWTick()

        ' Emptied before the exit check, so a skipped tick read leaves m_recSelectW with no rows.
        m_recSelectW.Clear()

        If p_shoNoConnection = 1 Then Exit Sub

        ' The tick query shares m_ConnectionW with ReadW, so both subs reopen the same connection
        ' field when it is Closed or Broken.
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If
        ' This fills the same table ReadW uses, so it replaces whatever ReadW last read.
        m_daDataAdapterWTick = New OleDbDataAdapter(m_strSQLTick, m_ConnectionW)
        ' m_daDataAdapterWTick is a separate field from m_daDataAdapterW, so building it does not
        ' replace the adapter that ReadW made from m_strSQL.
        Try
            m_recSelectW.Clear()
            If p_shoNoConnection = 0 Then
                m_daDataAdapterWTick.Fill(m_recSelectW)
            End If
        Catch ex As Exception
            System.Threading.Thread.Sleep(p_shoTimer * 2)
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            Try
                m_recSelectW.Clear()
                If p_shoNoConnection = 0 Then
                    m_daDataAdapterWTick.Fill(m_recSelectW)
                End If
            Catch exErr As Exception
                System.Threading.Thread.Sleep(p_shoTimer * 2)
                ' Each retry checks m_ConnectionW again, because a failure in one attempt can
                ' leave it Broken for the next.
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                    GetConnectionW()
                End If
                Try
                    m_recSelectW.Clear()
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterWTick.Fill(m_recSelectW)
                    End If
                Catch exErr1 As Exception
                    If p_shoShowError = 1 Then
                        If InStr(UCase(exErr1.Message), UCase("Deadlock")) = 0 Then
                            ' The text shows m_strSQLTick, which is the query this sub ran through
                            ' m_daDataAdapterWTick.
                            MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & m_shoWhichOnline & "      " & "Run Time Error Number: " & Trim$(Str$(Err.Number)) & "    " & exErr1.Message & "    " & exErr1.StackTrace & "    " & exErr1.Source & "    " & vbNewLine & "    m_strSQLTick = " & m_strSQLTick & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)

                        End If
                    End If
                    ' Neither an exception nor a close happens here. The sub returns normally, and
                    ' the caller has to test p_shoCloseSyncRI to learn that all three attempts
                    ' failed.
                    p_shoCloseSyncRI = 1
                End Try

            End Try
        End Try


    End Sub

    ''' <summary>
    ''' Runs m_strSQL as a non-query on the main connection, making up to three attempts. A Closed
    ''' or Broken connection is reopened before the first attempt and before each retry. The third
    ''' failure sets p_shoCloseSyncRI, so SyncRI stops at its next check and the form closes.
    ''' </summary>
    Private Sub WriteMain()

        ' With no connection nothing runs and m_lngReturn keeps its previous value, so a caller
        ' cannot tell a skipped write from one that returned the same count.
        If p_shoNoConnection = 1 Then Exit Sub

        ' This sub never assigns m_command.Connection, so the command runs on the connection it
        ' already holds.
        If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
            GetConnection()
        End If
        ' m_command must already exist; only its text is set here.
        m_command.CommandText = m_strSQL
        ' First of three executions of the same command text; an exception moves control to the
        ' first retry.
        Try
            If p_shoNoConnection = 0 Then
                ' m_lngReturn receives the affected-row count. If no attempt runs, it keeps its
                ' value from the previous call.
                m_lngReturn = m_command.ExecuteNonQuery
            End If
        Catch ex As Exception
            ' No DoEvents comes before this pause, so the calling thread does nothing else while
            ' it sleeps.
            System.Threading.Thread.Sleep(p_shoTimer * 2)
            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                GetConnection()
            End If
            Try
                If p_shoNoConnection = 0 Then
                    ' Retries reuse m_command unchanged, so the same m_strSQL text runs again.
                    m_lngReturn = m_command.ExecuteNonQuery
                End If
            Catch exerr As Exception
                System.Threading.Thread.Sleep(p_shoTimer * 2)
                If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                    GetConnection()
                End If
                ' Last attempt. From here a failure ends only in the close flag, not in an
                ' exception passed to the caller.
                Try
                    If p_shoNoConnection = 0 Then
                        m_lngReturn = m_command.ExecuteNonQuery
                    End If
                Catch exErr1 As Exception
                    If p_shoShowError = 1 Then
                        If InStr(UCase(exErr1.Message), UCase("Deadlock")) = 0 Then
                            ' Lock conflicts reported with either of these texts are also kept
                            ' silent, matched without regard to case. The close flag is still set.
                            If InStr(UCase(exErr1.Message), UCase("could not update; currently locked")) = 0 And InStr(UCase(exErr1.Message), UCase("same data at the same time")) = 0 Then
                                ' This message names the sub and shows m_strSQL, the text that
                                ' failed. Unlike the read subs, it leaves out m_shoWhichOnline.
                                MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "    WriteMain sub     " & "Run Time Error Number: " & Trim$(Str$(Err.Number)) & "    " & exErr1.Message & "    " & exErr1.StackTrace & "    " & exErr1.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)
                            End If
                        End If
                    End If
                    ' Setting the flag is the only failure signal. m_lngReturn still holds the
                    ' count from the last successful execute, which may come from an earlier call.
                    p_shoCloseSyncRI = 1
                End Try
            End Try
        End Try

    End Sub


End Class
