' Runs the query held in m_strSQL against one of five OLE DB connections and fills either
' m_recSelectCount or m_recSelectCount1 with the rows. The connection is picked by
' m_shoWhichOnline. Each method calls the matching GetConnectionDB routine when that connection is
' Closed or Broken, then builds a fresh data adapter. It tries the fill up to three times, pausing
' twice p_shoTimer milliseconds between tries. The shared flags p_shoNoConnection and
' p_shoShowError decide whether any query runs and whether a final failure is shown before the
' form closes itself. Both methods read the same m_strSQL, so that field must hold the intended
' query before each call.
Imports System.Data.OleDb

Partial Public Class frmSyncRI2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Results go into m_recSelectCount, which is emptied on entry so a caller never sees rows from
    ''' an earlier call, even when no query runs. Errors are not rethrown: after three failed fills
    ''' the method may show a message, closes the form and returns normally, so an empty result does
    ''' not prove the query returned zero rows.
    ''' </summary>
    Private Sub ReadOnlineCount()
        m_recSelectCount.Clear()

        ' A value of 1 skips the query and leaves the result empty. Values other than 0 and 1 pass
        ' this check, but the = 0 test before each Fill then stops every attempt, so they also
        ' leave the result empty and raise nothing.
        If p_shoNoConnection = 1 Then
            Return
        End If

        ' Connection 1 is the default, and any m_shoWhichOnline of zero or below also falls back
        ' to it. For example, 0 or -3 selects case 1, while 4 selects case 4.
        Dim shoWhich As Short = 1
        If m_shoWhichOnline > 0 Then
            shoWhich = m_shoWhichOnline
        End If

        Select Case shoWhich
            Case 1
                ' Closed and Broken are the two states tested, so GetConnectionDB1 is called only
                ' for them before the adapter is built. A connection in any other state is used as
                ' it stands.
                If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                    GetConnectionDB1()
                End If
                ' A new adapter replaces the one in m_daDataAdapterOnlineCount on every call, so
                ' it always carries the current m_strSQL. OleDbDataAdapter.Fill opens a closed
                ' connection for the fill and closes it again afterwards, while an already open
                ' connection is left open.
                m_daDataAdapterOnlineCount = New OleDbDataAdapter(m_strSQL, m_ConnectionDB1)

                m_recSelectCount.Clear()
                ' Nested Try blocks give up to three attempts: the first here, a second in the
                ' outer Catch and a third in the inner Catch. Only a failure of the third reaches
                ' the error report.
                Try
                    ' p_shoNoConnection is read again before every fill. Any value other than 0
                    ' turns that attempt into a no-op that raises nothing, which also ends the
                    ' retry chain.
                    If p_shoNoConnection = 0 Then
                        ' On success control falls through to End Select; the retry branches run
                        ' only when this Fill throws.
                        m_daDataAdapterOnlineCount.Fill(m_recSelectCount)
                    End If
                Catch ex As Exception
                    ' Thread.Sleep takes milliseconds, so the pause is twice p_shoTimer. With
                    ' p_shoTimer = 500 each wait is 1000 ms, and a query that fails all three
                    ' times spends about 2000 ms asleep. The calling thread is blocked for the
                    ' whole pause, so a form-thread caller stops responding meanwhile.
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    ' The state is checked again after the failure, so a connection that is now
                    ' Broken or Closed goes through GetConnectionDB1. A connection still in
                    ' another state is reused unchanged.
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        GetConnectionDB1()
                    End If
                    Try
                        ' Clearing before the retry discards any rows the failed fill had already
                        ' added, so the retry's rows are not appended to a partial result.
                        m_recSelectCount.Clear()
                        If p_shoNoConnection = 0 Then
                            m_daDataAdapterOnlineCount.Fill(m_recSelectCount)
                        End If
                    Catch ex1 As Exception
                        ' The second pause has the same length as the first; the wait does not
                        ' grow between tries.
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                            GetConnectionDB1()
                        End If
                        Try
                            ' This is the last attempt; a failure here is reported rather than
                            ' retried.
                            m_recSelectCount.Clear()
                            If p_shoNoConnection = 0 Then
                                m_daDataAdapterOnlineCount.Fill(m_recSelectCount)
                            End If
                        Catch ex2 As Exception
                            ' The message appears only when p_shoShowError is 1. With any other
                            ' value the failure is silent, and the form closing is its only
                            ' visible sign.
                            If p_shoShowError = 1 Then
                                ' The text gathers the form's Name, m_strErrorLine, the selector
                                ' m_shoWhichOnline, Err.Number, the exception's message, stack
                                ' trace and source, and m_strSQLTick. MsgBoxStyle.Critical shows
                                ' the error icon, and the call blocks until the user dismisses the
                                ' box.
                                MsgBox("DranoRen - " & Name & " - Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & m_shoWhichOnline & "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbNewLine & "    m_strSQLTick = " & m_strSQLTick & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)
                            End If
                            ' The form is closed whether or not the message was shown. Control
                            ' then returns to the caller, with the result holding at most whatever
                            ' the failed third fill left in it, so code after the call still runs.
                            Me.Close()
                        End Try
                    End Try
                End Try
            ' The sequence matches case 1, using m_ConnectionDB2 and GetConnectionDB2; only the
            ' connection differs. A change to the retry steps therefore has to be repeated in all
            ' five cases of both methods.
            Case 2
                If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                    GetConnectionDB2()
                End If
                m_daDataAdapterOnlineCount = New OleDbDataAdapter(m_strSQL, m_ConnectionDB2)

                m_recSelectCount.Clear()
                Try
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterOnlineCount.Fill(m_recSelectCount)
                    End If
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                        GetConnectionDB2()
                    End If
                    Try
                        m_recSelectCount.Clear()
                        If p_shoNoConnection = 0 Then
                            m_daDataAdapterOnlineCount.Fill(m_recSelectCount)
                        End If
                    Catch ex1 As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                            GetConnectionDB2()
                        End If
                        Try
                            m_recSelectCount.Clear()
                            If p_shoNoConnection = 0 Then
                                m_daDataAdapterOnlineCount.Fill(m_recSelectCount)
                            End If
                        Catch ex2 As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Name & " - Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & m_shoWhichOnline & "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbNewLine & "    m_strSQLTick = " & m_strSQLTick & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)
                            End If
                            Me.Close()
                        End Try
                    End Try
                End Try
            Case 3
                If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                    GetConnectionDB3()
                End If
                ' m_strSQL is bound to the third connection here. The same query text is sent
                ' whichever connection is chosen, so it has to be valid for every source the
                ' selector can reach.
                m_daDataAdapterOnlineCount = New OleDbDataAdapter(m_strSQL, m_ConnectionDB3)

                m_recSelectCount.Clear()
                Try
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterOnlineCount.Fill(m_recSelectCount)
                    End If
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                        GetConnectionDB3()
                    End If
                    Try
                        m_recSelectCount.Clear()
                        If p_shoNoConnection = 0 Then
                            m_daDataAdapterOnlineCount.Fill(m_recSelectCount)
                        End If
                    Catch ex1 As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                            GetConnectionDB3()
                        End If
                        Try
                            m_recSelectCount.Clear()
                            If p_shoNoConnection = 0 Then
                                m_daDataAdapterOnlineCount.Fill(m_recSelectCount)
                            End If
                        Catch ex2 As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Name & " - Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & m_shoWhichOnline & "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbNewLine & "    m_strSQLTick = " & m_strSQLTick & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)
                            End If
                            Me.Close()
                        End Try
                    End Try
                End Try
            Case 4
                If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                    GetConnectionDB4()
                End If
                ' Connection 4 is used only when m_shoWhichOnline is exactly 4; unlike connection
                ' 1, it is never a fallback.
                m_daDataAdapterOnlineCount = New OleDbDataAdapter(m_strSQL, m_ConnectionDB4)

                m_recSelectCount.Clear()
                Try
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterOnlineCount.Fill(m_recSelectCount)
                    End If
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                        GetConnectionDB4()
                    End If
                    Try
                        m_recSelectCount.Clear()
                        If p_shoNoConnection = 0 Then
                            m_daDataAdapterOnlineCount.Fill(m_recSelectCount)
                        End If
                    Catch ex1 As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                            GetConnectionDB4()
                        End If
                        Try
                            m_recSelectCount.Clear()
                            If p_shoNoConnection = 0 Then
                                m_daDataAdapterOnlineCount.Fill(m_recSelectCount)
                            End If
                        Catch ex2 As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Name & " - Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & m_shoWhichOnline & "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbNewLine & "    m_strSQLTick = " & m_strSQLTick & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)
                            End If
                            Me.Close()
                        End Try
                    End Try
                End Try
            ' Case 5 is the highest selector handled. A value of 6 or more matches no Case, so
            ' m_recSelectCount stays empty, no error is shown and the form stays open.
            Case 5
                If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                    GetConnectionDB5()
                End If
                m_daDataAdapterOnlineCount = New OleDbDataAdapter(m_strSQL, m_ConnectionDB5)

                m_recSelectCount.Clear()
                Try
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterOnlineCount.Fill(m_recSelectCount)
                    End If
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                        GetConnectionDB5()
                    End If
                    Try
                        m_recSelectCount.Clear()
                        If p_shoNoConnection = 0 Then
                            m_daDataAdapterOnlineCount.Fill(m_recSelectCount)
                        End If
                    Catch ex1 As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                            GetConnectionDB5()
                        End If
                        Try
                            m_recSelectCount.Clear()
                            If p_shoNoConnection = 0 Then
                                m_daDataAdapterOnlineCount.Fill(m_recSelectCount)
                            End If
                        Catch ex2 As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Name & " - Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & m_shoWhichOnline & "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbNewLine & "    m_strSQLTick = " & m_strSQLTick & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)
                            End If
                            Me.Close()
                        End Try
                    End Try
                End Try
        End Select

    End Sub

    ''' <summary>
    ''' This method follows the same query and retry sequence as ReadOnlineCount but uses its own
    ''' adapter, m_daDataAdapterOnlineCount1, and its own result, m_recSelectCount1, so two results
    ''' can be held at once. Because both methods read m_strSQL, a caller wanting two different
    ''' results must change m_strSQL between the calls.
    ''' </summary>
    Private Sub ReadOnlineCount1()
        m_recSelectCount1.Clear()

        If p_shoNoConnection = 1 Then
            Return
        End If

        Dim shoWhich As Short = 1
        If m_shoWhichOnline > 0 Then
            shoWhich = m_shoWhichOnline
        End If

        Select Case shoWhich
            Case 1
                If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                    GetConnectionDB1()
                End If
                ' Replacing m_daDataAdapterOnlineCount1 leaves m_daDataAdapterOnlineCount
                ' untouched, so an earlier ReadOnlineCount result and its adapter survive this
                ' call.
                m_daDataAdapterOnlineCount1 = New OleDbDataAdapter(m_strSQL, m_ConnectionDB1)

                m_recSelectCount1.Clear()
                Try
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterOnlineCount1.Fill(m_recSelectCount1)
                    End If
                Catch ex As Exception
                    ' The pause comes before the state check, so a connection that turns Broken
                    ' during the wait is still caught by the check that follows.
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        GetConnectionDB1()
                    End If
                    Try
                        m_recSelectCount1.Clear()
                        If p_shoNoConnection = 0 Then
                            m_daDataAdapterOnlineCount1.Fill(m_recSelectCount1)
                        End If
                    Catch ex1 As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                            GetConnectionDB1()
                        End If
                        Try
                            m_recSelectCount1.Clear()
                            If p_shoNoConnection = 0 Then
                                m_daDataAdapterOnlineCount1.Fill(m_recSelectCount1)
                            End If
                        Catch ex2 As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Name & " - Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & m_shoWhichOnline & "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbNewLine & "    m_strSQLTick = " & m_strSQLTick & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)
                            End If
                            Me.Close()
                        End Try
                    End Try
                End Try
            Case 2
                If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                    GetConnectionDB2()
                End If
                m_daDataAdapterOnlineCount1 = New OleDbDataAdapter(m_strSQL, m_ConnectionDB2)

                m_recSelectCount1.Clear()
                Try
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterOnlineCount1.Fill(m_recSelectCount1)
                    End If
                Catch ex As Exception
                    ' p_shoTimer is read at each pause. When it is 0 the sleep lasts 0 ms, and the
                    ' retries follow almost at once.
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                        GetConnectionDB2()
                    End If
                    Try
                        m_recSelectCount1.Clear()
                        If p_shoNoConnection = 0 Then
                            m_daDataAdapterOnlineCount1.Fill(m_recSelectCount1)
                        End If
                    Catch ex1 As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                            GetConnectionDB2()
                        End If
                        Try
                            m_recSelectCount1.Clear()
                            If p_shoNoConnection = 0 Then
                                m_daDataAdapterOnlineCount1.Fill(m_recSelectCount1)
                            End If
                        Catch ex2 As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Name & " - Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & m_shoWhichOnline & "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbNewLine & "    m_strSQLTick = " & m_strSQLTick & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)
                            End If
                            Me.Close()
                        End Try
                    End Try
                End Try
            Case 3
                If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                    GetConnectionDB3()
                End If
                m_daDataAdapterOnlineCount1 = New OleDbDataAdapter(m_strSQL, m_ConnectionDB3)

                m_recSelectCount1.Clear()
                Try
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterOnlineCount1.Fill(m_recSelectCount1)
                    End If
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                        GetConnectionDB3()
                    End If
                    Try
                        m_recSelectCount1.Clear()
                        If p_shoNoConnection = 0 Then
                            m_daDataAdapterOnlineCount1.Fill(m_recSelectCount1)
                        End If
                    Catch ex1 As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                            GetConnectionDB3()
                        End If
                        Try
                            m_recSelectCount1.Clear()
                            If p_shoNoConnection = 0 Then
                                m_daDataAdapterOnlineCount1.Fill(m_recSelectCount1)
                            End If
                        Catch ex2 As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Name & " - Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & m_shoWhichOnline & "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbNewLine & "    m_strSQLTick = " & m_strSQLTick & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)
                            End If
                            Me.Close()
                        End Try
                    End Try
                End Try
            Case 4
                If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                    GetConnectionDB4()
                End If
                ' For connection 4 the second result is read through the freshly built adapter, so
                ' an m_strSQL change made since the last call takes effect here.
                m_daDataAdapterOnlineCount1 = New OleDbDataAdapter(m_strSQL, m_ConnectionDB4)

                m_recSelectCount1.Clear()
                Try
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterOnlineCount1.Fill(m_recSelectCount1)
                    End If
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                        GetConnectionDB4()
                    End If
                    Try
                        m_recSelectCount1.Clear()
                        If p_shoNoConnection = 0 Then
                            m_daDataAdapterOnlineCount1.Fill(m_recSelectCount1)
                        End If
                    Catch ex1 As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                            GetConnectionDB4()
                        End If
                        Try
                            m_recSelectCount1.Clear()
                            If p_shoNoConnection = 0 Then
                                m_daDataAdapterOnlineCount1.Fill(m_recSelectCount1)
                            End If
                        Catch ex2 As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Name & " - Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & m_shoWhichOnline & "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbNewLine & "    m_strSQLTick = " & m_strSQLTick & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)
                            End If
                            Me.Close()
                        End Try
                    End Try
                End Try
            Case 5
                If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                    GetConnectionDB5()
                End If
                m_daDataAdapterOnlineCount1 = New OleDbDataAdapter(m_strSQL, m_ConnectionDB5)

                m_recSelectCount1.Clear()
                Try
                    If p_shoNoConnection = 0 Then
                        m_daDataAdapterOnlineCount1.Fill(m_recSelectCount1)
                    End If
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                        GetConnectionDB5()
                    End If
                    Try
                        m_recSelectCount1.Clear()
                        If p_shoNoConnection = 0 Then
                            m_daDataAdapterOnlineCount1.Fill(m_recSelectCount1)
                        End If
                    Catch ex1 As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                            GetConnectionDB5()
                        End If
                        Try
                            m_recSelectCount1.Clear()
                            If p_shoNoConnection = 0 Then
                                ' This is the third and final fill for connection 5. Afterwards
                                ' m_recSelectCount1 holds the rows, or stays empty if every try
                                ' failed or was skipped.
                                m_daDataAdapterOnlineCount1.Fill(m_recSelectCount1)
                            End If
                        Catch ex2 As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Name & " - Error Line Number: " & m_strErrorLine & "     m_shoWhichOnline = " & m_shoWhichOnline & "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbNewLine & "    m_strSQLTick = " & m_strSQLTick & "       Please contact support at support@vendor.example.", MsgBoxStyle.Critical)
                            End If
                            ' As in ReadOnlineCount, the form closes after the third failure while
                            ' the method returns normally, leaving the caller to carry on with
                            ' whatever m_recSelectCount1 holds.
                            Me.Close()
                        End Try
                    End Try
                End Try
        End Select

    End Sub

End Class
