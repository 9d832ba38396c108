' Runs the form's SQL against OLE DB connections: ReadData loads query results into one of four
' record buffers, WriteData runs a statement on a local connection or on one of five numbered
' databases, and WriteDataM and WriteDataW run a statement on their own separate connections.
' Callers set the shared field m_strSQL first. For ReadData and WriteData they may also set
' m_shoUseDatabase, and for ReadData m_strWhichRead. Every method reopens a closed or broken
' connection before use. It then tries up to three times, pausing and reopening between attempts.
' After the third failure it shows a critical message box instead of raising the exception. Row
' counts from writes are left in m_lngReturn, and the methods that use the selectors reset them on
' their normal exit.
Partial Public Class FrmCourtSheriff
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Clears the target buffer, resolves which database to use, builds a fresh adapter on the
    ''' matching connection and fills the buffer, retrying the fill twice. It then resets
    ''' m_shoUseDatabase and m_strWhichRead, so their values apply to this one call only.
    ''' </summary>
    Private Sub ReadData()
        ' Both sides pass through UCase, so the match ignores case. "1" picks m_recSelect1, "r" or
        ' "R" picks m_recSelectR, "w" or "W" picks m_recSelectW, and any other value, including an
        ' empty string, falls to m_recSelect. The same mapping is repeated in all three fill
        ' attempts below, so a new buffer has to be added to every one of these Select blocks.
        Select Case UCase(m_strWhichRead)
            Case UCase("1")
                m_recSelect1.Clear()
            Case UCase("R")
                m_recSelectR.Clear()
            Case UCase("W")
                m_recSelectW.Clear()
            Case Else
                m_recSelect.Clear()
        End Select

        ' Zero means the caller chose no database, so the default p_shoDataBase is used. For
        ' example, a caller that leaves 0 while p_shoDataBase is 3 reads from database 3, and a
        ' caller that set 2 reads from 2 whatever the default is.
        If m_shoUseDatabase = 0 Then
            m_shoUseDatabase = p_shoDataBase
        End If
        ' m_shoUseLO is indexed by the database number. A value of 1 routes the read through the
        ' single m_Connection. Any other value calls OnlineSQL and uses the numbered connection
        ' for that database.
        If m_shoUseLO(m_shoUseDatabase) = 1 Then
            ' Only the Closed and Broken states trigger GetConnection. A connection that is Open,
            ' Connecting or busy is left alone, so an existing live connection is never reopened
            ' here.
            If m_Connection.State = ConnectionState.Closed Or
               m_Connection.State = ConnectionState.Broken Then
                Call GetConnection()
            End If
            ' A new adapter is built on each read so that it carries the current m_strSQL text.
            m_daDataAdapter = New OleDb.OleDbDataAdapter(m_strSQL, m_Connection)
        Else
            ' OnlineSQL runs before m_strSQL is handed to any of the numbered adapters below.
            Call OnlineSQL()
            ' Only numbers 1 to 5 have a case. For any other number with a non-local flag, no
            ' adapter is built, and the fill below uses whatever m_daDataAdapter the previous read
            ' left behind.
            Select Case m_shoUseDatabase
                Case 1
                    If m_ConnectionDB1.State = ConnectionState.Closed Or
                       m_ConnectionDB1.State = ConnectionState.Broken Then
                        Call GetConnectionDB1()
                    End If
                    m_daDataAdapter = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB1)
                Case 2
                    If m_ConnectionDB2.State = ConnectionState.Closed Or
                       m_ConnectionDB2.State = ConnectionState.Broken Then
                        Call GetConnectionDB2()
                    End If
                    m_daDataAdapter = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB2)
                Case 3
                    If m_ConnectionDB3.State = ConnectionState.Closed Or
                       m_ConnectionDB3.State = ConnectionState.Broken Then
                        Call GetConnectionDB3()
                    End If
                    m_daDataAdapter = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB3)
                Case 4
                    If m_ConnectionDB4.State = ConnectionState.Closed Or
                       m_ConnectionDB4.State = ConnectionState.Broken Then
                        Call GetConnectionDB4()
                    End If
                    m_daDataAdapter = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB4)
                Case 5
                    If m_ConnectionDB5.State = ConnectionState.Closed Or
                       m_ConnectionDB5.State = ConnectionState.Broken Then
                        Call GetConnectionDB5()
                    End If
                    m_daDataAdapter = New OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB5)
            End Select
        End If
        ' This is the first of three fill attempts. Each failure waits, reopens the connection if
        ' it is closed or broken, clears the buffer and tries again, and the third failure ends in
        ' a message box.
        Try
            Select Case UCase(m_strWhichRead)
                Case UCase("1")
                    ' Fill adds rows to what the buffer already holds, which is why the buffer was
                    ' cleared at the top of the method; otherwise rows from an earlier read would
                    ' stay in it.
                    m_daDataAdapter.Fill(m_recSelect1)
                Case UCase("R")
                    m_daDataAdapter.Fill(m_recSelectR)
                Case UCase("W")
                    m_daDataAdapter.Fill(m_recSelectW)
                Case Else
                    m_daDataAdapter.Fill(m_recSelect)
            End Select

        Catch ex As Exception
            ' Thread.Sleep takes milliseconds, so the pause is twice p_shoTimer. For example, a
            ' p_shoTimer of 250 gives a 500 ms wait before the connection is checked.
            Threading.Thread.Sleep(p_shoTimer * 2)
            ' This repeats the connection check made before the first attempt. The adapter is not
            ' rebuilt, so the retry uses the same m_daDataAdapter created above.
            If m_shoUseLO(m_shoUseDatabase) = 1 Then
                If m_Connection.State = ConnectionState.Closed Or
                   m_Connection.State = ConnectionState.Broken Then
                    Call GetConnection()
                End If
            Else
                Select Case m_shoUseDatabase
                    Case 1
                        If m_ConnectionDB1.State = ConnectionState.Closed Or
                           m_ConnectionDB1.State = ConnectionState.Broken Then
                            Call GetConnectionDB1()
                        End If
                    Case 2
                        If m_ConnectionDB2.State = ConnectionState.Closed Or
                           m_ConnectionDB2.State = ConnectionState.Broken Then
                            Call GetConnectionDB2()
                        End If
                    Case 3
                        If m_ConnectionDB3.State = ConnectionState.Closed Or
                           m_ConnectionDB3.State = ConnectionState.Broken Then
                            Call GetConnectionDB3()
                        End If
                    Case 4
                        If m_ConnectionDB4.State = ConnectionState.Closed Or
                           m_ConnectionDB4.State = ConnectionState.Broken Then
                            Call GetConnectionDB4()
                        End If
                    Case 5
                        If m_ConnectionDB5.State = ConnectionState.Closed Or
                           m_ConnectionDB5.State = ConnectionState.Broken Then
                            Call GetConnectionDB5()
                        End If
                End Select
            End If
            ' The buffer is cleared again because the failed Fill may already have added some rows
            ' before it threw.
            Try
                Select Case UCase(m_strWhichRead)
                    Case UCase("1")
                        m_recSelect1.Clear()
                        m_daDataAdapter.Fill(m_recSelect1)
                    Case UCase("R")
                        m_recSelectR.Clear()
                        m_daDataAdapter.Fill(m_recSelectR)
                    Case UCase("W")
                        m_recSelectW.Clear()
                        m_daDataAdapter.Fill(m_recSelectW)
                    Case Else
                        m_recSelect.Clear()
                        m_daDataAdapter.Fill(m_recSelect)
                End Select

            Catch exx As Exception
                ' A second pause of the same length comes before the last attempt. With p_shoTimer
                ' at 500, about 2000 ms of waiting has passed before the third Fill.
                Threading.Thread.Sleep(p_shoTimer * 2)
                If m_shoUseLO(m_shoUseDatabase) = 1 Then
                    If m_Connection.State = ConnectionState.Closed Or
                       m_Connection.State = ConnectionState.Broken Then
                        Call GetConnection()
                    End If
                Else
                    Select Case m_shoUseDatabase
                        Case 1
                            If m_ConnectionDB1.State = ConnectionState.Closed Or
                               m_ConnectionDB1.State = ConnectionState.Broken Then
                                Call GetConnectionDB1()
                            End If
                        Case 2
                            If m_ConnectionDB2.State = ConnectionState.Closed Or
                               m_ConnectionDB2.State = ConnectionState.Broken Then
                                Call GetConnectionDB2()
                            End If
                        Case 3
                            If m_ConnectionDB3.State = ConnectionState.Closed Or
                               m_ConnectionDB3.State = ConnectionState.Broken Then
                                Call GetConnectionDB3()
                            End If
                        Case 4
                            If m_ConnectionDB4.State = ConnectionState.Closed Or
                               m_ConnectionDB4.State = ConnectionState.Broken Then
                                Call GetConnectionDB4()
                            End If
                        Case 5
                            If m_ConnectionDB5.State = ConnectionState.Closed Or
                               m_ConnectionDB5.State = ConnectionState.Broken Then
                                Call GetConnectionDB5()
                            End If
                    End Select
                End If
                ' This is the third and final attempt; its failure is not retried.
                Try
                    Select Case UCase(m_strWhichRead)
                        Case UCase("1")
                            m_recSelect1.Clear()
                            m_daDataAdapter.Fill(m_recSelect1)
                        Case UCase("R")
                            m_recSelectR.Clear()
                            m_daDataAdapter.Fill(m_recSelectR)
                        Case UCase("W")
                            m_recSelectW.Clear()
                            m_daDataAdapter.Fill(m_recSelectW)
                        Case Else
                            m_recSelect.Clear()
                            m_daDataAdapter.Fill(m_recSelect)
                    End Select

                Catch exxx As Exception
                    ' The message shows the form name, the m_strErrorLine value set by the caller,
                    ' the exception's message, stack trace and source, and the SQL text. Execution
                    ' continues after the box is closed, so the caller gets no exception and finds
                    ' the target buffer empty or partly filled.
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & _
                           "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & _
                                                            exxx.Message & "    " &
                                                            exxx.StackTrace & "    " &
                                                            exxx.Source & "    " & vbCrLf &
                           "    m_strSQL = " & m_strSQL & _
                           "       Please contact support at support@helpdesk.example. " &
                               "Send error message and what you were doing at " &
                               "the time of the error. " &
                               "You should now close and restart DraraFen.",
                           MsgBoxStyle.Critical)
                End Try
            End Try
        End Try
        ' Both selectors are reset on every path, including after the error message. Each call
        ' must therefore set m_strWhichRead and m_shoUseDatabase again, or it reads into
        ' m_recSelect from p_shoDataBase.
        m_shoUseDatabase = 0
        m_strWhichRead = ""
    End Sub

    ''' <summary>
    ''' Runs m_strSQL as a non-query using the same database routing as ReadData, and stores the
    ''' affected-row count in m_lngReturn. Unlike ReadData, it reuses a prebuilt command object per
    ''' connection and only replaces its CommandText. It does not read or reset m_strWhichRead.
    ''' </summary>
    Private Sub WriteData()

        ' Same default as in ReadData: zero falls back to p_shoDataBase.
        If m_shoUseDatabase = 0 Then
            m_shoUseDatabase = p_shoDataBase
        End If
        ' A flag of 1 sends the statement through m_Connection and m_command. Any other flag takes
        ' the numbered-database branch.
        If m_shoUseLO(m_shoUseDatabase) = 1 Then
            If m_Connection.State = ConnectionState.Closed Or
                m_Connection.State = ConnectionState.Broken Then
                Call GetConnection()
            End If
            ' The command object persists between calls, so its text is overwritten here on every
            ' write to carry the latest statement.
            m_command.CommandText = m_strSQL
            Try
                ' ExecuteNonQuery returns the number of rows affected. If it throws, the
                ' assignment does not happen, so after a failure m_lngReturn still holds the count
                ' from an earlier call.
                m_lngReturn = m_command.ExecuteNonQuery
            Catch ex As Exception
                ' This waits twice p_shoTimer milliseconds and reopens the connection only if it
                ' is closed or broken, then re-runs the same command.
                Threading.Thread.Sleep(p_shoTimer * 2)
                If m_Connection.State = ConnectionState.Closed Or
                    m_Connection.State = ConnectionState.Broken Then
                    Call GetConnection()
                End If
                Try
                    m_lngReturn = m_command.ExecuteNonQuery
                Catch exx As Exception
                    ' The second pause comes before the final attempt. For example, with
                    ' p_shoTimer at 100 about 400 ms of waiting has passed by the third try.
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_Connection.State = ConnectionState.Closed Or
                        m_Connection.State = ConnectionState.Broken Then
                        Call GetConnection()
                    End If
                    Try
                        m_lngReturn = m_command.ExecuteNonQuery
                    Catch exxx As Exception
                        ' After three failures the user sees the exception details and the SQL
                        ' text, and no exception reaches the caller.
                        MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & _
                           "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & _
                                                            exxx.Message & "    " &
                                                            exxx.StackTrace & "    " &
                                                            exxx.Source & "    " & vbCrLf &
                           "    m_strSQL = " & m_strSQL & _
                           "       Please contact support at support@helpdesk.example. " &
                               "Send error message and what you were doing at " &
                               "the time of the error. " &
                               "You should now close and restart DraraFen.",
                           MsgBoxStyle.Critical)
                        ' Exit Sub skips the reset at the end of the method, so after a failed
                        ' write m_shoUseDatabase keeps its number. A following call that sets no
                        ' number uses that one instead of p_shoDataBase.
                        Exit Sub
                    End Try
                End Try
            End Try
        Else
            ' OnlineSQL runs before m_strSQL is copied into any of the numbered commands below.
            Call OnlineSQL()
            ' Each of the five cases repeats the same three-attempt pattern on its own connection
            ' and command, so any change to retry handling must be made in all five and in the
            ' local branch. For a number outside 1 to 5, nothing runs, m_lngReturn is unchanged
            ' and the number is reset to 0 below.
            Select Case m_shoUseDatabase
                Case 1
                    If m_ConnectionDB1.State = ConnectionState.Closed Or
                        m_ConnectionDB1.State = ConnectionState.Broken Then
                        Call GetConnectionDB1()
                    End If
                    m_commandDB1.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB1.ExecuteNonQuery
                    Catch exxxx As Exception
                        ' This is the first retry for database 1: pause, reopen only if closed or
                        ' broken, then execute again.
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB1.State = ConnectionState.Closed Or
                            m_ConnectionDB1.State = ConnectionState.Broken Then
                            Call GetConnectionDB1()
                        End If
                        Try
                            m_lngReturn = m_commandDB1.ExecuteNonQuery
                        Catch exxxxx As Exception
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB1.State = ConnectionState.Closed Or
                                m_ConnectionDB1.State = ConnectionState.Broken Then
                                Call GetConnectionDB1()
                            End If
                            Try
                                m_lngReturn = m_commandDB1.ExecuteNonQuery
                            Catch exxxxxx As Exception
                                ' After the third failure on database 1 the message box is shown
                                ' and Exit Sub leaves m_shoUseDatabase set to 1.
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & _
                           "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & _
                                                            exxxxxx.Message & "    " &
                                                            exxxxxx.StackTrace & "    " &
                                                            exxxxxx.Source & "    " & vbCrLf &
                           "    m_strSQL = " & m_strSQL & _
                           "       Please contact support at support@helpdesk.example. " &
                               "Send error message and what you were doing at " &
                               "the time of the error. " &
                               "You should now close and restart DraraFen.",
                           MsgBoxStyle.Critical)
                                Exit Sub
                            End Try
                        End Try
                    End Try
                ' Database 2 uses the same three attempts on m_ConnectionDB2 and m_commandDB2.
                Case 2
                    If m_ConnectionDB2.State = ConnectionState.Closed Or
                        m_ConnectionDB2.State = ConnectionState.Broken Then
                        Call GetConnectionDB2()
                    End If
                    m_commandDB2.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB2.ExecuteNonQuery
                    Catch exxxx As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB2.State = ConnectionState.Closed Or
                            m_ConnectionDB2.State = ConnectionState.Broken Then
                            Call GetConnectionDB2()
                        End If
                        Try
                            m_lngReturn = m_commandDB2.ExecuteNonQuery
                        Catch exxxxx As Exception
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB2.State = ConnectionState.Closed Or
                                m_ConnectionDB2.State = ConnectionState.Broken Then
                                Call GetConnectionDB2()
                            End If
                            Try
                                m_lngReturn = m_commandDB2.ExecuteNonQuery
                            Catch exxxxxx As Exception
                                ' After the third failure on database 2 the message box is shown,
                                ' and Exit Sub leaves m_shoUseDatabase at 2.
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & _
                                       "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & _
                                                                        exxxxxx.Message & "    " &
                                                                        exxxxxx.StackTrace & "    " &
                                                                        exxxxxx.Source & "    " & vbCrLf &
                                       "    m_strSQL = " & m_strSQL & _
                                       "       Please contact support at support@helpdesk.example. " &
                                   "Send error message and what you were doing at " &
                                   "the time of the error. " &
                                   "You should now close and restart DraraFen.",
                                       MsgBoxStyle.Critical)
                                Exit Sub
                            End Try
                        End Try
                    End Try
                ' Database 3 uses the same three attempts on m_ConnectionDB3 and m_commandDB3.
                Case 3
                    If m_ConnectionDB3.State = ConnectionState.Closed Or
                        m_ConnectionDB3.State = ConnectionState.Broken Then
                        Call GetConnectionDB3()
                    End If
                    m_commandDB3.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB3.ExecuteNonQuery
                    Catch exxxx As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB3.State = ConnectionState.Closed Or
                            m_ConnectionDB3.State = ConnectionState.Broken Then
                            Call GetConnectionDB3()
                        End If
                        Try
                            m_lngReturn = m_commandDB3.ExecuteNonQuery
                        Catch exxxxx As Exception
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB3.State = ConnectionState.Closed Or
                                m_ConnectionDB3.State = ConnectionState.Broken Then
                                Call GetConnectionDB3()
                            End If
                            Try
                                m_lngReturn = m_commandDB3.ExecuteNonQuery
                            Catch exxxxxx As Exception
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & _
                           "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & _
                                                            exxxxxx.Message & "    " &
                                                            exxxxxx.StackTrace & "    " &
                                                            exxxxxx.Source & "    " & vbCrLf &
                           "    m_strSQL = " & m_strSQL & _
                           "       Please contact support at support@helpdesk.example. " &
                               "Send error message and what you were doing at " &
                               "the time of the error. " &
                               "You should now close and restart DraraFen.",
                           MsgBoxStyle.Critical)
                                Exit Sub
                            End Try
                        End Try
                    End Try
                ' Database 4 uses the same three attempts on m_ConnectionDB4 and m_commandDB4.
                Case 4
                    If m_ConnectionDB4.State = ConnectionState.Closed Or
                        m_ConnectionDB4.State = ConnectionState.Broken Then
                        Call GetConnectionDB4()
                    End If
                    m_commandDB4.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB4.ExecuteNonQuery
                    Catch exxxx As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB4.State = ConnectionState.Closed Or
                            m_ConnectionDB4.State = ConnectionState.Broken Then
                            Call GetConnectionDB4()
                        End If
                        Try
                            m_lngReturn = m_commandDB4.ExecuteNonQuery
                        Catch exxxxx As Exception
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB4.State = ConnectionState.Closed Or
                                m_ConnectionDB4.State = ConnectionState.Broken Then
                                Call GetConnectionDB4()
                            End If
                            Try
                                m_lngReturn = m_commandDB4.ExecuteNonQuery
                            Catch exxxxxx As Exception
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & _
                           "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & _
                                                            exxxxxx.Message & "    " &
                                                            exxxxxx.StackTrace & "    " &
                                                            exxxxxx.Source & "    " & vbCrLf &
                           "    m_strSQL = " & m_strSQL & _
                           "       Please contact support at support@helpdesk.example. " &
                               "Send error message and what you were doing at " &
                               "the time of the error. " &
                               "You should now close and restart DraraFen.",
                           MsgBoxStyle.Critical)
                                Exit Sub
                            End Try
                        End Try
                    End Try
                ' Database 5 uses the same three attempts on m_ConnectionDB5 and m_commandDB5.
                Case 5
                    If m_ConnectionDB5.State = ConnectionState.Closed Or
                        m_ConnectionDB5.State = ConnectionState.Broken Then
                        Call GetConnectionDB5()
                    End If
                    m_commandDB5.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB5.ExecuteNonQuery
                    Catch exxxx As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB5.State = ConnectionState.Closed Or
                            m_ConnectionDB5.State = ConnectionState.Broken Then
                            Call GetConnectionDB5()
                        End If
                        Try
                            m_lngReturn = m_commandDB5.ExecuteNonQuery
                        Catch exxxxx As Exception
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB5.State = ConnectionState.Closed Or
                                m_ConnectionDB5.State = ConnectionState.Broken Then
                                Call GetConnectionDB5()
                            End If
                            Try
                                m_lngReturn = m_commandDB5.ExecuteNonQuery
                            Catch exxxxxx As Exception
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & _
                           "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & _
                                                            exxxxxx.Message & "    " &
                                                            exxxxxx.StackTrace & "    " &
                                                            exxxxxx.Source & "    " & vbCrLf &
                           "    m_strSQL = " & m_strSQL & _
                           "       Please contact support at support@helpdesk.example. " &
                               "Send error message and what you were doing at " &
                               "the time of the error. " &
                               "You should now close and restart DraraFen.",
                           MsgBoxStyle.Critical)
                                Exit Sub
                            End Try
                        End Try
                    End Try
            End Select
        End If
        ' This reset is reached after a successful write, or when no case matched. It is skipped
        ' on every final failure because of the Exit Sub calls above.
        m_shoUseDatabase = 0
    End Sub

    ''' <summary>
    ''' Runs m_strSQL as a non-query on m_ConnectionM through m_commandM, with the same
    ''' three-attempt retry used elsewhere. It does not read m_shoUseDatabase or m_shoUseLO, does
    ''' not call OnlineSQL, and resets no selector, so the database routing set for ReadData or
    ''' WriteData has no effect here.
    ''' </summary>
    Private Sub WriteDataM()

        ' The connection is reopened only when it is closed or broken, as in the other methods.
        If m_ConnectionM.State = ConnectionState.Closed Or
            m_ConnectionM.State = ConnectionState.Broken Then
            Call GetConnectionM()
        End If
        ' The statement text is written into the persistent command just before it runs.
        m_commandM.CommandText = m_strSQL
        Try
            ' On success, m_lngReturn receives the affected-row count. On failure it keeps the
            ' value from an earlier call.
            m_lngReturn = m_commandM.ExecuteNonQuery
        Catch ex As Exception
            ' Thread.Sleep takes milliseconds. For example, with p_shoTimer at 300 the first retry
            ' waits 600 ms, and the last attempt follows a total wait of about 1200 ms.
            Threading.Thread.Sleep(p_shoTimer * 2)
            If m_ConnectionM.State = ConnectionState.Closed Or
                    m_ConnectionM.State = ConnectionState.Broken Then
                Call GetConnectionM()
            End If
            Try
                m_lngReturn = m_commandM.ExecuteNonQuery
            Catch exx As Exception
                Threading.Thread.Sleep(p_shoTimer * 2)
                If m_ConnectionM.State = ConnectionState.Closed Or
                        m_ConnectionM.State = ConnectionState.Broken Then
                    Call GetConnectionM()
                End If
                Try
                    m_lngReturn = m_commandM.ExecuteNonQuery
                Catch exxx As Exception
                    ' After the third failure the message reports the exception and SQL text, and
                    ' the method returns without rethrowing.
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & _
                       "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & _
                                                        exxx.Message & "    " &
                                                        exxx.StackTrace & "    " &
                                                        exxx.Source & "    " & vbCrLf &
                       "    m_strSQL = " & m_strSQL & _
                       "       Please contact support at support@helpdesk.example. " &
                           "Send error message and what you were doing at " &
                           "the time of the error. " &
                           "You should now close and restart DraraFen.",
                       MsgBoxStyle.Critical)
                    Exit Sub
                End Try
            End Try
        End Try

    End Sub
    ''' <summary>
    ''' Same three-attempt non-query as WriteDataM, but on m_ConnectionW through m_commandW. It is
    ''' independent of m_shoUseDatabase, m_shoUseLO and OnlineSQL.
    ''' </summary>
    Private Sub WriteDataW()

        ' Only a closed or broken connection triggers GetConnectionW; an open one is used as it
        ' is.
        If m_ConnectionW.State = ConnectionState.Closed Or
            m_ConnectionW.State = ConnectionState.Broken Then
            Call GetConnectionW()
        End If
        ' The command persists across calls, so its text is replaced with the current m_strSQL
        ' before each run.
        m_commandW.CommandText = m_strSQL
        Try
            m_lngReturn = m_commandW.ExecuteNonQuery
        Catch ex As Exception
            ' This pauses twice p_shoTimer milliseconds and reconnects if needed before the second
            ' attempt.
            Threading.Thread.Sleep(p_shoTimer * 2)
            If m_ConnectionW.State = ConnectionState.Closed Or
                m_ConnectionW.State = ConnectionState.Broken Then
                Call GetConnectionW()
            End If
            Try
                m_lngReturn = m_commandW.ExecuteNonQuery
            Catch exx As Exception
                ' A second pause of the same length comes before the third and final attempt.
                Threading.Thread.Sleep(p_shoTimer * 2)
                If m_ConnectionW.State = ConnectionState.Closed Or
                    m_ConnectionW.State = ConnectionState.Broken Then
                    Call GetConnectionW()
                End If
                Try
                    m_lngReturn = m_commandW.ExecuteNonQuery
                Catch exxx As Exception
                    ' After the third failure the user gets the exception details and the SQL
                    ' text, and m_lngReturn keeps its previous value.
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine &
                               "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " &
                                                                exxx.Message & "    " &
                                                                exxx.StackTrace & "    " &
                                                                exxx.Source & "    " & vbCrLf &
                               "    m_strSQL = " & m_strSQL &
                               "       Please contact support at support@helpdesk.example. " &
                                   "Send error message and what you were doing at " &
                                   "the time of the error. " &
                                   "You should now close and restart DraraFen.",
                               MsgBoxStyle.Critical)
                    Exit Sub
                End Try
            End Try
        End Try

    End Sub

End Class
