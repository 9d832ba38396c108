' Runs the SQL statement held in m_strSQL against one of five numbered database targets, or hands
' the write to WriteMain or WriteHistory when the target number is 6. WriteSyncFrom is the entry
' point: when m_shoReviewsRemarks is 1 it routes the write through WriteSyncFromH, which uses a
' parallel set of H connections and commands, and otherwise it uses the plain set. Both routes
' read m_shoWhichOnline to pick the target, take the text from m_strSQL, store the row count in
' m_lngReturn, and set p_shoCloseSyncRI when a write fails three times. Each numbered branch first
' calls OnlineSQL, reopens its connection only when it is Closed or Broken, and then tries the
' statement up to three times with a pause between tries.
Imports System.Data.OleDb
Imports System.Threading

Partial Public Class frmSyncRI
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Nothing is returned. A numbered-target write leaves its ExecuteNonQuery count in
    ''' m_lngReturn, and a write that fails all three tries is reported only through
    ''' p_shoCloseSyncRI. This method reads m_shoWhichOnline and m_strSQL but never sets them, so
    ''' they must already hold the target and the statement when it is called.
    ''' </summary>
    Private Sub WriteSyncFrom()

        ' With p_shoNoConnection = 1 nothing runs: no connection is opened and m_lngReturn is
        ' unchanged. m_shoReviewsRemarks is not cleared on this path either, so a pending value of
        ' 1 still routes the next call to WriteSyncFromH.
        If p_shoNoConnection = 1 Then Exit Sub

        ' Only the exact value 1 takes the H route. Any other value, including 2, falls through to
        ' the plain connections below.
        If m_shoReviewsRemarks = 1 Then
            ' WriteSyncFromH picks its own target from m_shoWhichOnline, so the H route uses the
            ' same numbering as the plain route below.
            Call WriteSyncFromH()
            ' The flag is one-shot. It is cleared after a single routed write, even when that
            ' write failed and set the close flag, so it has to be set again before each history
            ' or remark write.
            m_shoReviewsRemarks = 0
            Exit Sub
        End If

        ' m_shoUseDatabase is set before OnlineSQL runs, so OnlineSQL sees the target chosen for
        ' this write whenever it reads that field. It is also set when m_shoWhichOnline matches no
        ' Case, such as 0 or 7. In that case nothing else happens and m_lngReturn keeps its old
        ' value.
        m_shoUseDatabase = m_shoWhichOnline
        ' Cases 1 to 5 differ only in the connection, the reconnect routine and the command they
        ' use. A change to the retry or error handling has to be made in all five cases here and
        ' again in WriteSyncFromH.
        Select Case m_shoWhichOnline
            Case 1
                ' The command text is copied from m_strSQL only after OnlineSQL returns. The
                ' statement that runs is therefore whatever m_strSQL holds at that point, which
                ' may differ from its value on entry.
                Call OnlineSQL()
                ' A connection in any state other than Closed or Broken, such as Open or
                ' Connecting, is reused as it is. GetConnectionDB1 is called outside any Try, so
                ' an exception it raises is not caught in this method.
                If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then Call GetConnectionDB1()
                ' Only CommandText is assigned here. The command object is a field that is reused
                ' across calls, and this method does not set its connection.
                m_commandDB1.CommandText = m_strSQL
                Try
                    ' The flag is checked again before every try, after any reconnect. If it is 1
                    ' at that moment, the try is skipped without an exception, the block completes
                    ' as if it had succeeded, and m_lngReturn keeps its previous value.
                    If p_shoNoConnection = 0 Then
                        ' ExecuteNonQuery returns the number of rows affected, or -1 for
                        ' statements that affect no rows. A failure throws instead of returning,
                        ' so m_lngReturn changes only on a successful try.
                        m_lngReturn = m_commandDB1.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    ' Thread.Sleep takes milliseconds, so each pause is twice p_shoTimer. For
                    ' example, with p_shoTimer = 500 each of the two pauses is 1000 ms, and a
                    ' statement that fails all three tries holds this thread about 2000 ms plus
                    ' the time of the tries. With p_shoTimer = 0 the retry follows at once.
                    Thread.Sleep(p_shoTimer * 2)
                    ' The state is checked again because the failed try may have left the
                    ' connection Closed or Broken. An error that leaves the connection Open is
                    ' retried on the same connection with the same text. This reconnect also sits
                    ' outside the inner Try.
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then Call GetConnectionDB1()
                    Try
                        If p_shoNoConnection = 0 Then
                            ' This is the second try with unchanged text. OnlineSQL is not called
                            ' again, so the statement is not rebuilt between tries.
                            m_lngReturn = m_commandDB1.ExecuteNonQuery()
                        End If
                    Catch ex2 As Exception
                        ' The second pause is the same length as the first, so the wait does not
                        ' grow between tries.
                        Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then Call GetConnectionDB1()
                        Try
                            If p_shoNoConnection = 0 Then
                                ' This is the third and last try. An exception here is handled in
                                ' the Catch below and is not rethrown to the caller.
                                m_lngReturn = m_commandDB1.ExecuteNonQuery()
                            End If
                        Catch ex3 As Exception
                            ' p_shoShowError decides only whether a message box appears. It has no
                            ' effect on the retries or on the close flag.
                            If p_shoShowError = 1 Then
                                ' The match is case-insensitive and looks only at the message
                                ' text. Any final failure whose message contains "deadlock" sets
                                ' the close flag without a message, even with p_shoShowError = 1.
                                If InStr(UCase(ex3.Message), UCase("Deadlock")) = 0 Then
                                    ' MsgBox is modal and blocks this thread until it is
                                    ' dismissed, so the close flag below is set only after the
                                    ' user closes the box. The text carries m_strErrorLine, the
                                    ' target number, the exception's message, stack trace and
                                    ' source, and the full m_strSQL.
                                    MsgBox("DranoRen - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & CStr(m_shoWhichOnline) & "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                                End If
                            End If
                            ' Every final failure sets the close flag, whether or not a message was
                            ' shown. Control returns to the caller normally; SyncRI then stops at
                            ' its next check, and the form's timer closes it on the UI thread.
                            p_shoCloseSyncRI = 1
                        End Try
                    End Try
                End Try
            ' Same sequence as Case 1, run against m_ConnectionDB2 and m_commandDB2, with
            ' GetConnectionDB2 used for reconnects.
            Case 2
                Call OnlineSQL()
                If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then Call GetConnectionDB2()
                m_commandDB2.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then
                        m_lngReturn = m_commandDB2.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then Call GetConnectionDB2()
                    Try
                        If p_shoNoConnection = 0 Then
                            m_lngReturn = m_commandDB2.ExecuteNonQuery()
                        End If
                    Catch ex2 As Exception
                        Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then Call GetConnectionDB2()
                        Try
                            If p_shoNoConnection = 0 Then
                                m_lngReturn = m_commandDB2.ExecuteNonQuery()
                            End If
                        Catch ex3 As Exception
                            If p_shoShowError = 1 Then
                                If InStr(UCase(ex3.Message), UCase("Deadlock")) = 0 Then
                                    MsgBox("DranoRen - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & CStr(m_shoWhichOnline) & "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                                End If
                            End If
                            ' Here too the flag is set after the message, if one is shown, and the
                            ' Select then ends.
                            p_shoCloseSyncRI = 1
                        End Try
                    End Try
                End Try
            ' Same sequence as Case 1, using m_ConnectionDB3, m_commandDB3 and GetConnectionDB3.
            Case 3
                Call OnlineSQL()
                If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then Call GetConnectionDB3()
                m_commandDB3.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then
                        m_lngReturn = m_commandDB3.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then Call GetConnectionDB3()
                    Try
                        If p_shoNoConnection = 0 Then
                            m_lngReturn = m_commandDB3.ExecuteNonQuery()
                        End If
                    Catch ex2 As Exception
                        Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then Call GetConnectionDB3()
                        Try
                            If p_shoNoConnection = 0 Then
                                m_lngReturn = m_commandDB3.ExecuteNonQuery()
                            End If
                        Catch ex3 As Exception
                            If p_shoShowError = 1 Then
                                If InStr(UCase(ex3.Message), UCase("Deadlock")) = 0 Then
                                    MsgBox("DranoRen - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & CStr(m_shoWhichOnline) & "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                                End If
                            End If
                            ' The flag marks the failure, and this method returns normally with
                            ' m_lngReturn unchanged from before the call.
                            p_shoCloseSyncRI = 1
                        End Try
                    End Try
                End Try
            ' Same sequence as Case 1, using m_ConnectionDB4, m_commandDB4 and GetConnectionDB4.
            Case 4
                Call OnlineSQL()
                If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then Call GetConnectionDB4()
                m_commandDB4.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then
                        m_lngReturn = m_commandDB4.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then Call GetConnectionDB4()
                    Try
                        If p_shoNoConnection = 0 Then
                            m_lngReturn = m_commandDB4.ExecuteNonQuery()
                        End If
                    Catch ex2 As Exception
                        Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then Call GetConnectionDB4()
                        Try
                            If p_shoNoConnection = 0 Then
                                m_lngReturn = m_commandDB4.ExecuteNonQuery()
                            End If
                        Catch ex3 As Exception
                            If p_shoShowError = 1 Then
                                If InStr(UCase(ex3.Message), UCase("Deadlock")) = 0 Then
                                    MsgBox("DranoRen - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & CStr(m_shoWhichOnline) & "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                                End If
                            End If
                            p_shoCloseSyncRI = 1
                        End Try
                    End Try
                End Try
            ' Same sequence as Case 1, using m_ConnectionDB5, m_commandDB5 and GetConnectionDB5.
            Case 5
                Call OnlineSQL()
                If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then Call GetConnectionDB5()
                m_commandDB5.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then
                        m_lngReturn = m_commandDB5.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then Call GetConnectionDB5()
                    Try
                        If p_shoNoConnection = 0 Then
                            m_lngReturn = m_commandDB5.ExecuteNonQuery()
                        End If
                    Catch ex2 As Exception
                        Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then Call GetConnectionDB5()
                        Try
                            If p_shoNoConnection = 0 Then
                                m_lngReturn = m_commandDB5.ExecuteNonQuery()
                            End If
                        Catch ex3 As Exception
                            If p_shoShowError = 1 Then
                                If InStr(UCase(ex3.Message), UCase("Deadlock")) = 0 Then
                                    MsgBox("DranoRen - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & CStr(m_shoWhichOnline) & "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                                End If
                            End If
                            ' Case 5 is the last numbered target. After its flag is set, control
                            ' leaves the Select and the method ends.
                            p_shoCloseSyncRI = 1
                        End Try
                    End Try
                End Try
            ' Target 6 skips OnlineSQL, the numbered connections and the retries. This method sets
            ' neither m_lngReturn nor p_shoCloseSyncRI for it.
            Case 6
                ' The write is handed to WriteMain. Any retry, error message or close flag for
                ' this target comes from that routine, not from this method.
                Call WriteMain()
        End Select

    End Sub

    ''' <summary>
    ''' Follows the same steps as WriteSyncFrom's numbered branches, but uses the H connections and
    ''' commands, and sends target 6 to WriteHistory instead of WriteMain. It neither reads nor
    ''' clears m_shoReviewsRemarks. When WriteSyncFrom calls it, that flag is still 1 for the whole
    ''' run, including inside OnlineSQL and the reconnect routines, because WriteSyncFrom clears it
    ''' only after this method returns.
    ''' </summary>
    Private Sub WriteSyncFromH()

        ' The check is repeated here, so this method does nothing when p_shoNoConnection is 1,
        ' regardless of what its caller checked.
        If p_shoNoConnection = 1 Then Exit Sub

        ' m_shoUseDatabase receives the same value as on the plain route. Nothing written here
        ' marks the write as an H write.
        m_shoUseDatabase = m_shoWhichOnline
        Select Case m_shoWhichOnline
            ' Same sequence as the plain Case 1, but on the H connection, so the plain
            ' connection's state has no bearing on this branch.
            Case 1
                Call OnlineSQL()
                ' GetConnectionDB1H reopens only the H connection. The plain and H connections are
                ' checked separately, so one being Open says nothing about the other.
                If m_ConnectionDB1H.State = ConnectionState.Closed Or m_ConnectionDB1H.State = ConnectionState.Broken Then Call GetConnectionDB1H()
                m_commandDB1H.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then
                        ' m_lngReturn is shared with the plain route, so after an H write it holds
                        ' this command's row count and overwrites any earlier value.
                        m_lngReturn = m_commandDB1H.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    ' The pause is the same twice-p_shoTimer wait used on the plain route.
                    Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB1H.State = ConnectionState.Closed Or m_ConnectionDB1H.State = ConnectionState.Broken Then Call GetConnectionDB1H()
                    Try
                        If p_shoNoConnection = 0 Then
                            m_lngReturn = m_commandDB1H.ExecuteNonQuery()
                        End If
                    Catch ex2 As Exception
                        Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB1H.State = ConnectionState.Closed Or m_ConnectionDB1H.State = ConnectionState.Broken Then Call GetConnectionDB1H()
                        Try
                            If p_shoNoConnection = 0 Then
                                ' This is the last try on the H connection, and an exception from
                                ' it is not rethrown.
                                m_lngReturn = m_commandDB1H.ExecuteNonQuery()
                            End If
                        Catch ex3 As Exception
                            If p_shoShowError = 1 Then
                                If InStr(UCase(ex3.Message), UCase("Deadlock")) = 0 Then
                                    MsgBox("DranoRen - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & CStr(m_shoWhichOnline) & "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                                End If
                            End If
                            ' A failed H write sets the same p_shoCloseSyncRI flag as a failed
                            ' plain write, so the flag alone does not show which route failed.
                            p_shoCloseSyncRI = 1
                        End Try
                    End Try
                End Try
            ' Same sequence as H Case 1, using m_ConnectionDB2H, m_commandDB2H and
            ' GetConnectionDB2H.
            Case 2
                Call OnlineSQL()
                If m_ConnectionDB2H.State = ConnectionState.Closed Or m_ConnectionDB2H.State = ConnectionState.Broken Then Call GetConnectionDB2H()
                m_commandDB2H.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then
                        m_lngReturn = m_commandDB2H.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB2H.State = ConnectionState.Closed Or m_ConnectionDB2H.State = ConnectionState.Broken Then Call GetConnectionDB2H()
                    Try
                        If p_shoNoConnection = 0 Then
                            m_lngReturn = m_commandDB2H.ExecuteNonQuery()
                        End If
                    Catch ex2 As Exception
                        Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB2H.State = ConnectionState.Closed Or m_ConnectionDB2H.State = ConnectionState.Broken Then Call GetConnectionDB2H()
                        Try
                            If p_shoNoConnection = 0 Then
                                m_lngReturn = m_commandDB2H.ExecuteNonQuery()
                            End If
                        Catch ex3 As Exception
                            If p_shoShowError = 1 Then
                                If InStr(UCase(ex3.Message), UCase("Deadlock")) = 0 Then
                                    MsgBox("DranoRen - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & CStr(m_shoWhichOnline) & "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                                End If
                            End If
                            p_shoCloseSyncRI = 1
                        End Try
                    End Try
                End Try
            ' Same sequence as H Case 1, using m_ConnectionDB3H, m_commandDB3H and
            ' GetConnectionDB3H.
            Case 3
                Call OnlineSQL()
                If m_ConnectionDB3H.State = ConnectionState.Closed Or m_ConnectionDB3H.State = ConnectionState.Broken Then Call GetConnectionDB3H()
                m_commandDB3H.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then
                        m_lngReturn = m_commandDB3H.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB3H.State = ConnectionState.Closed Or m_ConnectionDB3H.State = ConnectionState.Broken Then Call GetConnectionDB3H()
                    Try
                        If p_shoNoConnection = 0 Then
                            m_lngReturn = m_commandDB3H.ExecuteNonQuery()
                        End If
                    Catch ex2 As Exception
                        Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB3H.State = ConnectionState.Closed Or m_ConnectionDB3H.State = ConnectionState.Broken Then Call GetConnectionDB3H()
                        Try
                            If p_shoNoConnection = 0 Then
                                m_lngReturn = m_commandDB3H.ExecuteNonQuery()
                            End If
                        Catch ex3 As Exception
                            If p_shoShowError = 1 Then
                                If InStr(UCase(ex3.Message), UCase("Deadlock")) = 0 Then
                                    MsgBox("DranoRen - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & CStr(m_shoWhichOnline) & "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                                End If
                            End If
                            p_shoCloseSyncRI = 1
                        End Try
                    End Try
                End Try
            ' Same sequence as H Case 1, using m_ConnectionDB4H, m_commandDB4H and
            ' GetConnectionDB4H.
            Case 4
                Call OnlineSQL()
                If m_ConnectionDB4H.State = ConnectionState.Closed Or m_ConnectionDB4H.State = ConnectionState.Broken Then Call GetConnectionDB4H()
                m_commandDB4H.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then
                        m_lngReturn = m_commandDB4H.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB4H.State = ConnectionState.Closed Or m_ConnectionDB4H.State = ConnectionState.Broken Then Call GetConnectionDB4H()
                    Try
                        If p_shoNoConnection = 0 Then
                            m_lngReturn = m_commandDB4H.ExecuteNonQuery()
                        End If
                    Catch ex2 As Exception
                        Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB4H.State = ConnectionState.Closed Or m_ConnectionDB4H.State = ConnectionState.Broken Then Call GetConnectionDB4H()
                        Try
                            If p_shoNoConnection = 0 Then
                                m_lngReturn = m_commandDB4H.ExecuteNonQuery()
                            End If
                        Catch ex3 As Exception
                            If p_shoShowError = 1 Then
                                If InStr(UCase(ex3.Message), UCase("Deadlock")) = 0 Then
                                    MsgBox("DranoRen - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & CStr(m_shoWhichOnline) & "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                                End If
                            End If
                            p_shoCloseSyncRI = 1
                        End Try
                    End Try
                End Try
            ' Same sequence as H Case 1, using m_ConnectionDB5H, m_commandDB5H and
            ' GetConnectionDB5H.
            Case 5
                Call OnlineSQL()
                If m_ConnectionDB5H.State = ConnectionState.Closed Or m_ConnectionDB5H.State = ConnectionState.Broken Then Call GetConnectionDB5H()
                m_commandDB5H.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then
                        m_lngReturn = m_commandDB5H.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB5H.State = ConnectionState.Closed Or m_ConnectionDB5H.State = ConnectionState.Broken Then Call GetConnectionDB5H()
                    Try
                        If p_shoNoConnection = 0 Then
                            m_lngReturn = m_commandDB5H.ExecuteNonQuery()
                        End If
                    Catch ex2 As Exception
                        Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB5H.State = ConnectionState.Closed Or m_ConnectionDB5H.State = ConnectionState.Broken Then Call GetConnectionDB5H()
                        Try
                            If p_shoNoConnection = 0 Then
                                m_lngReturn = m_commandDB5H.ExecuteNonQuery()
                            End If
                        Catch ex3 As Exception
                            If p_shoShowError = 1 Then
                                If InStr(UCase(ex3.Message), UCase("Deadlock")) = 0 Then
                                    MsgBox("DranoRen - " & Me.Name & " - " & "Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & CStr(m_shoWhichOnline) & "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                                End If
                            End If
                            ' Once this flag is set, WriteSyncFrom still clears
                            ' m_shoReviewsRemarks after this method returns.
                            p_shoCloseSyncRI = 1
                        End Try
                    End Try
                End Try
            ' Target 6 goes to WriteHistory rather than WriteMain. As in WriteSyncFrom, no retry
            ' or close flag is applied here for it.
            Case 6
                ' A value of m_shoWhichOnline outside 1 to 6 matches no Case here, so no H write
                ' happens even though m_shoUseDatabase was set.
                Call WriteHistory()
        End Select

    End Sub


End Class
