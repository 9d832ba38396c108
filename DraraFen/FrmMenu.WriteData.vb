' Runs the SQL statement held in m_strSQL as a non-query on one of several connection and command
' pairs, and stores the affected row count in m_lngReturn. The target number comes from
' m_shoUseDatabase, or from p_shoDataBase when that is 0. If m_shoUseLO marks the number with 1,
' the single local pair is used. Otherwise OnlineSQL runs first and one of five numbered pairs is
' chosen. Each statement gets up to three attempts: a failed attempt waits, reopens a Closed or
' Broken connection and tries again, and the third failure shows a critical message box.
' WriteDataH repeats this routing with the H-suffixed pairs, so both methods share m_strSQL,
' m_lngReturn, m_shoUseDatabase and m_shoUseLO.
Imports System.Data.OleDb
Partial Public Class FrmMenu
    Inherits Form

    ''' <summary>
    ''' Callers set m_strSQL, and optionally m_shoUseDatabase, before calling this method, then read
    ''' m_lngReturn afterwards. The method returns nothing and raises nothing, so m_lngReturn and
    ''' the message box are the only outcomes a caller can see.
    ''' </summary>
    Private Sub WriteData()

        ' A value of 0 means no override was requested, so the default database number is used.
        ' For example, with m_shoUseDatabase 0 and p_shoDataBase 3, the write targets number 3,
        ' unless the next test sends it to the local pair.
        If m_shoUseDatabase = 0 Then m_shoUseDatabase = p_shoDataBase

        ' m_shoUseLO is indexed by the database number, so the number must be a valid index for
        ' it. A value of 1 routes the write to m_Connection and m_command whatever the number is.
        ' For example, if m_shoUseLO(3) = 1, target 3 never reaches the Select Case below, and
        ' OnlineSQL is not called.
        If m_shoUseLO(m_shoUseDatabase) = 1 Then

            ' Only the Closed and Broken states cause a reconnect. A connection that is already
            ' open, or busy in some other state, is used as it is, so GetConnection is not called
            ' on every write.
            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                GetConnection()
            End If

            ' The command object is reused between calls. Its text is replaced on every call, so
            ' the last statement run stays in it until the next write.
            m_command.CommandText = m_strSQL

            Try

                ' ExecuteNonQuery returns the number of rows affected, and that count is stored
                ' for the caller. If all three attempts throw, no assignment happens and
                ' m_lngReturn keeps whatever value it had before the call.
                m_lngReturn = m_command.ExecuteNonQuery()

            Catch ex As Exception
                ' Thread.Sleep takes milliseconds, so the pause is twice p_shoTimer. For example,
                ' p_shoTimer 500 gives a 1000 ms wait before the retry. The pause blocks the
                ' thread that called WriteData.
                Threading.Thread.Sleep(p_shoTimer * 2)
                ' The state is checked again because the failed attempt may have left the
                ' connection Broken or Closed. Reopening here gives the retry a live connection.
                If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                    GetConnection()
                End If
                ' Second attempt, with the same command text, because m_strSQL has not been
                ' reassigned since the first try.
                Try

                    m_lngReturn = m_command.ExecuteNonQuery()

                Catch ex2 As Exception
                    ' Second pause, of the same length. With p_shoTimer 500, a statement that
                    ' fails all three times has waited about 2000 ms in total before the message
                    ' appears.
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                        GetConnection()
                    End If
                    ' Third and last attempt. No further retry follows this one; its failure goes
                    ' to the message box.
                    Try

                        m_lngReturn = m_command.ExecuteNonQuery()

                    Catch ex3 As Exception
                        ' The message carries m_strErrorLine, the runtime error number, and the
                        ' exception's message, stack trace and source, followed by the full SQL
                        ' text. MsgBox is modal, so the method does not return until the user
                        ' presses OK.
                        MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor-support.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
                        ' Returns without raising, so the caller cannot tell this failure from a
                        ' success except through the message.
                        m_shoUseDatabase = 0
                        Exit Sub

                    End Try
                End Try
            End Try

        Else

            ' OnlineSQL is called only on the numbered path, and before m_strSQL is copied into a
            ' numbered command. Anything it changes in the shared state is therefore in place when
            ' the command text is assigned below.
            OnlineSQL()

            ' Numbers 1 to 5 each have their own connection, command and GetConnectionDBn routine.
            ' Each case repeats the same three-attempt pattern, so a change to the retry or error
            ' handling has to be made in all five cases, and in WriteDataH as well.
            Select Case m_shoUseDatabase

                ' Number 1 uses m_ConnectionDB1 and m_commandDB1. It follows the same open,
                ' execute and retry sequence as the local pair above.
                Case 1

                    ' As on the local path, the connection is reopened only when it is Closed or
                    ' Broken.
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        GetConnectionDB1()
                    End If

                    m_commandDB1.CommandText = m_strSQL

                    Try

                        ' A successful first attempt skips both pauses and goes straight to the
                        ' reset at the end of the method.
                        m_lngReturn = m_commandDB1.ExecuteNonQuery()

                    Catch ex As Exception
                        ' This pause and reconnect are the same as on the local path, and apply to
                        ' the DB1 pair only. The other numbered connections are not touched.
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                            GetConnectionDB1()
                        End If
                        Try

                            m_lngReturn = m_commandDB1.ExecuteNonQuery()

                        Catch ex2 As Exception
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                                GetConnectionDB1()
                            End If
                            Try

                                m_lngReturn = m_commandDB1.ExecuteNonQuery()

                            Catch ex3 As Exception
                                ' Same message as on the local path. It does not say which of the
                                ' numbered databases failed, apart from the SQL text it shows.
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor-support.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
                                ' Exit Sub on the next line skips the reset at the bottom of the
                                ' method, so the number is cleared here before leaving.
                                m_shoUseDatabase = 0
                                Exit Sub

                            End Try
                        End Try
                    End Try

                ' Number 2 uses m_ConnectionDB2 and m_commandDB2, with the same three-attempt
                ' sequence.
                Case 2

                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                        GetConnectionDB2()
                    End If

                    m_commandDB2.CommandText = m_strSQL

                    Try

                        ' The row count from this pair goes to the same shared m_lngReturn, so the
                        ' caller cannot tell from it which pair ran.
                        m_lngReturn = m_commandDB2.ExecuteNonQuery()

                    Catch ex As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                            GetConnectionDB2()
                        End If
                        Try

                            m_lngReturn = m_commandDB2.ExecuteNonQuery()

                        Catch ex2 As Exception
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                                GetConnectionDB2()
                            End If
                            Try

                                m_lngReturn = m_commandDB2.ExecuteNonQuery()

                            Catch ex3 As Exception
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor-support.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
                                m_shoUseDatabase = 0
                                Exit Sub

                            End Try
                        End Try
                    End Try

                ' Number 3 uses m_ConnectionDB3 and m_commandDB3.
                Case 3

                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                        GetConnectionDB3()
                    End If

                    m_commandDB3.CommandText = m_strSQL

                    Try

                        m_lngReturn = m_commandDB3.ExecuteNonQuery()

                    Catch ex As Exception
                        ' The retry pauses use the same p_shoTimer for every numbered database;
                        ' there is no separate timing for each one.
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                            GetConnectionDB3()
                        End If
                        Try

                            m_lngReturn = m_commandDB3.ExecuteNonQuery()

                        Catch ex2 As Exception
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                                GetConnectionDB3()
                            End If
                            Try

                                m_lngReturn = m_commandDB3.ExecuteNonQuery()

                            Catch ex3 As Exception
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor-support.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
                                m_shoUseDatabase = 0
                                Exit Sub

                            End Try
                        End Try
                    End Try

                ' Number 4 uses m_ConnectionDB4 and m_commandDB4.
                Case 4

                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                        GetConnectionDB4()
                    End If

                    m_commandDB4.CommandText = m_strSQL

                    Try

                        m_lngReturn = m_commandDB4.ExecuteNonQuery()

                    Catch ex As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                            GetConnectionDB4()
                        End If
                        Try

                            m_lngReturn = m_commandDB4.ExecuteNonQuery()

                        Catch ex2 As Exception
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                                GetConnectionDB4()
                            End If
                            Try

                                m_lngReturn = m_commandDB4.ExecuteNonQuery()

                            Catch ex3 As Exception
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor-support.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
                                m_shoUseDatabase = 0
                                Exit Sub

                            End Try
                        End Try
                    End Try

                ' Number 5 uses m_ConnectionDB5 and m_commandDB5. It is the highest number this
                ' Select Case handles.
                Case 5

                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                        GetConnectionDB5()
                    End If

                    m_commandDB5.CommandText = m_strSQL

                    Try

                        m_lngReturn = m_commandDB5.ExecuteNonQuery()

                    Catch ex As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                            GetConnectionDB5()
                        End If
                        Try

                            m_lngReturn = m_commandDB5.ExecuteNonQuery()

                        Catch ex2 As Exception
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                                GetConnectionDB5()
                            End If
                            Try

                                m_lngReturn = m_commandDB5.ExecuteNonQuery()

                            Catch ex3 As Exception
                                ' Message for the fifth pair. Its text is identical to the other
                                ' four cases.
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor-support.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
                                m_shoUseDatabase = 0
                                Exit Sub

                            End Try
                        End Try
                    End Try

                ' Any other number, such as 6, or a negative value left in p_shoDataBase, runs
                ' nothing and shows no message. m_lngReturn keeps its previous value, and only the
                ' reset below takes effect. OnlineSQL has still been called by this point.
                Case Else

            End Select

        End If

        ' Putting the number back to 0 makes the next call use p_shoDataBase again, so an override
        ' only lasts for one write, failed or not.
        m_shoUseDatabase = 0

    End Sub

    ''' <summary>
    ''' Same routing and retry rules as WriteData, but with the H-suffixed connections and commands.
    ''' Because it reads the same m_shoUseLO entry, a given number goes to the local pair or to a
    ''' numbered pair in both methods alike. It also clears the same m_shoUseDatabase, so an
    ''' override set for one write is used up by whichever of the two methods runs first.
    ''' </summary>
    Private Sub WriteDataH()

        ' As in WriteData, 0 falls back to p_shoDataBase. With m_shoUseDatabase 2 set by the
        ' caller, p_shoDataBase is ignored for this call only.
        If m_shoUseDatabase = 0 Then m_shoUseDatabase = p_shoDataBase

        ' A value of 1 sends this write to m_ConnectionH and m_commandH. No numbered H connection
        ' is opened, and OnlineSQL is not called.
        If m_shoUseLO(m_shoUseDatabase) = 1 Then

            ' GetConnectionH is called only when this connection is Closed or Broken. The state of
            ' m_Connection has no effect on this path.
            If m_ConnectionH.State = ConnectionState.Closed Or m_ConnectionH.State = ConnectionState.Broken Then
                GetConnectionH()
            End If

            ' The statement in m_strSQL replaces the previous text of the H command. The same
            ' m_strSQL would go to m_command if WriteData were called instead.
            m_commandH.CommandText = m_strSQL

            Try

                ' On success, the count is stored in the m_lngReturn field that WriteData also
                ' uses. A caller that runs both methods in turn must read it after each call.
                m_lngReturn = m_commandH.ExecuteNonQuery()

            Catch ex As Exception
                ' Wait of twice p_shoTimer milliseconds. For example, p_shoTimer 250 gives 500 ms
                ' before the reconnect check and the second attempt.
                Threading.Thread.Sleep(p_shoTimer * 2)
                If m_ConnectionH.State = ConnectionState.Closed Or m_ConnectionH.State = ConnectionState.Broken Then
                    GetConnectionH()
                End If
                Try

                    ' Second attempt on the H command, using the same statement text.
                    m_lngReturn = m_commandH.ExecuteNonQuery()

                Catch ex2 As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionH.State = ConnectionState.Closed Or m_ConnectionH.State = ConnectionState.Broken Then
                        GetConnectionH()
                    End If
                    Try

                        ' Third attempt. If it throws, the message box below is the last step
                        ' before the method returns.
                        m_lngReturn = m_commandH.ExecuteNonQuery()

                    Catch ex3 As Exception
                        ' The message text is the same as in WriteData. It does not say whether
                        ' the H connection or the main connection failed; only the SQL text shows
                        ' which statement it was.
                        MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor-support.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
                        m_shoUseDatabase = 0
                        ' Leaves before the reset at the bottom, which is why the number was
                        ' cleared on the line above.
                        Exit Sub

                    End Try
                End Try
            End Try

        Else

            ' As in WriteData, OnlineSQL is called before any numbered H command receives
            ' m_strSQL.
            OnlineSQL()

            ' Numbers 1 to 5 map to m_ConnectionHDB1 through m_ConnectionHDB5 and their commands.
            ' Any other number falls through to Case Else.
            Select Case m_shoUseDatabase

                ' Number 1 uses m_ConnectionHDB1 and m_commandHDB1, reconnecting through
                ' GetConnectionHDB1.
                Case 1

                    If m_ConnectionHDB1.State = ConnectionState.Closed Or m_ConnectionHDB1.State = ConnectionState.Broken Then
                        GetConnectionHDB1()
                    End If

                    m_commandHDB1.CommandText = m_strSQL

                    Try

                        m_lngReturn = m_commandHDB1.ExecuteNonQuery()

                    Catch ex As Exception
                        ' Pause and reconnect for the HDB1 pair only. A failure here never
                        ' switches to another database number.
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionHDB1.State = ConnectionState.Closed Or m_ConnectionHDB1.State = ConnectionState.Broken Then
                            GetConnectionHDB1()
                        End If
                        Try

                            m_lngReturn = m_commandHDB1.ExecuteNonQuery()

                        Catch ex2 As Exception
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionHDB1.State = ConnectionState.Closed Or m_ConnectionHDB1.State = ConnectionState.Broken Then
                                GetConnectionHDB1()
                            End If
                            Try

                                m_lngReturn = m_commandHDB1.ExecuteNonQuery()

                            Catch ex3 As Exception
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor-support.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
                                m_shoUseDatabase = 0
                                Exit Sub

                            End Try
                        End Try
                    End Try

                ' Number 2 uses m_ConnectionHDB2 and m_commandHDB2.
                Case 2

                    If m_ConnectionHDB2.State = ConnectionState.Closed Or m_ConnectionHDB2.State = ConnectionState.Broken Then
                        GetConnectionHDB2()
                    End If

                    m_commandHDB2.CommandText = m_strSQL

                    Try

                        m_lngReturn = m_commandHDB2.ExecuteNonQuery()

                    Catch ex As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionHDB2.State = ConnectionState.Closed Or m_ConnectionHDB2.State = ConnectionState.Broken Then
                            GetConnectionHDB2()
                        End If
                        Try

                            m_lngReturn = m_commandHDB2.ExecuteNonQuery()

                        Catch ex2 As Exception
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionHDB2.State = ConnectionState.Closed Or m_ConnectionHDB2.State = ConnectionState.Broken Then
                                GetConnectionHDB2()
                            End If
                            Try

                                m_lngReturn = m_commandHDB2.ExecuteNonQuery()

                            Catch ex3 As Exception
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor-support.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
                                m_shoUseDatabase = 0
                                Exit Sub

                            End Try
                        End Try
                    End Try

                ' Number 3 uses m_ConnectionHDB3 and m_commandHDB3.
                Case 3

                    If m_ConnectionHDB3.State = ConnectionState.Closed Or m_ConnectionHDB3.State = ConnectionState.Broken Then
                        GetConnectionHDB3()
                    End If

                    m_commandHDB3.CommandText = m_strSQL

                    Try

                        m_lngReturn = m_commandHDB3.ExecuteNonQuery()

                    Catch ex As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionHDB3.State = ConnectionState.Closed Or m_ConnectionHDB3.State = ConnectionState.Broken Then
                            GetConnectionHDB3()
                        End If
                        Try

                            m_lngReturn = m_commandHDB3.ExecuteNonQuery()

                        Catch ex2 As Exception
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionHDB3.State = ConnectionState.Closed Or m_ConnectionHDB3.State = ConnectionState.Broken Then
                                GetConnectionHDB3()
                            End If
                            Try

                                m_lngReturn = m_commandHDB3.ExecuteNonQuery()

                            Catch ex3 As Exception
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor-support.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
                                m_shoUseDatabase = 0
                                Exit Sub

                            End Try
                        End Try
                    End Try

                ' Number 4 uses m_ConnectionHDB4 and m_commandHDB4.
                Case 4

                    If m_ConnectionHDB4.State = ConnectionState.Closed Or m_ConnectionHDB4.State = ConnectionState.Broken Then
                        GetConnectionHDB4()
                    End If

                    m_commandHDB4.CommandText = m_strSQL

                    Try

                        m_lngReturn = m_commandHDB4.ExecuteNonQuery()

                    Catch ex As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionHDB4.State = ConnectionState.Closed Or m_ConnectionHDB4.State = ConnectionState.Broken Then
                            GetConnectionHDB4()
                        End If
                        Try

                            m_lngReturn = m_commandHDB4.ExecuteNonQuery()

                        Catch ex2 As Exception
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionHDB4.State = ConnectionState.Closed Or m_ConnectionHDB4.State = ConnectionState.Broken Then
                                GetConnectionHDB4()
                            End If
                            Try

                                m_lngReturn = m_commandHDB4.ExecuteNonQuery()

                            Catch ex3 As Exception
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor-support.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
                                m_shoUseDatabase = 0
                                Exit Sub

                            End Try
                        End Try
                    End Try

                ' Number 5 uses m_ConnectionHDB5 and m_commandHDB5, the last pair handled in this
                ' Select Case.
                Case 5

                    If m_ConnectionHDB5.State = ConnectionState.Closed Or m_ConnectionHDB5.State = ConnectionState.Broken Then
                        GetConnectionHDB5()
                    End If

                    m_commandHDB5.CommandText = m_strSQL

                    Try

                        m_lngReturn = m_commandHDB5.ExecuteNonQuery()

                    Catch ex As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionHDB5.State = ConnectionState.Closed Or m_ConnectionHDB5.State = ConnectionState.Broken Then
                            GetConnectionHDB5()
                        End If
                        Try

                            ' Second attempt on HDB5. Before it, the connection was reopened only
                            ' if the first failure left it Closed or Broken.
                            m_lngReturn = m_commandHDB5.ExecuteNonQuery()

                        Catch ex2 As Exception
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionHDB5.State = ConnectionState.Closed Or m_ConnectionHDB5.State = ConnectionState.Broken Then
                                GetConnectionHDB5()
                            End If
                            Try

                                m_lngReturn = m_commandHDB5.ExecuteNonQuery()

                            Catch ex3 As Exception
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor-support.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.OkOnly + MsgBoxStyle.Critical)
                                m_shoUseDatabase = 0
                                Exit Sub

                            End Try
                        End Try
                    End Try

                ' As in WriteData, an unmatched number executes nothing and shows no message.
                ' m_lngReturn still holds its earlier value.
                Case Else

            End Select

        End If

        ' Reset so that the next main or history write falls back to p_shoDataBase. A write that
        ' ends in the error message resets it before it returns.
        m_shoUseDatabase = 0

    End Sub

End Class
