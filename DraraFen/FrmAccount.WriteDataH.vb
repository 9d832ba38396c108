' Runs the SQL text held in m_strSQL as a non-query on one of several OleDb connections and stores
' the affected-row count in m_lngReturn. WriteDataH picks its target from m_shoUseDatabase,
' falling back to p_shoDataBase, and sends the statement either to the local H connection or,
' after OnlineSQL, to one of five numbered connections. WriteDataW always uses the W connection
' and WriteLocalHistory always uses the H connection. Every path reopens a closed or broken
' connection first, tries the statement up to three times with a pause between attempts, and shows
' a critical message box if the third attempt fails. Callers must set m_strSQL, and m_strErrorLine
' for that message, before calling.
Imports System.Data.OleDb
Partial Public Class FrmAccount
    Inherits Form

    ''' <summary>
    ''' Executes m_strSQL against the database chosen by m_shoUseDatabase and clears that choice on
    ''' the normal exit. A caller that wants a database other than the default must therefore set
    ''' m_shoUseDatabase again just before each call.
    ''' </summary>
    Private Sub WriteDataH()
        '-----------------------------------------------------------------------
        ' Writes SQL statements 
        '-----------------------------------------------------------------------
        Dim ex As Exception

        ' Zero means no database was chosen for this call, so the default is used. For example,
        ' with p_shoDataBase = 2 and no selection, the statement goes to database 2, or to the
        ' local connection if m_shoUseLO(2) = 1.
        If m_shoUseDatabase = 0 Then
            m_shoUseDatabase = p_shoDataBase
        End If

        ' m_shoUseLO is indexed by the database number, so the chosen number must be a valid index
        ' into it even when the online branch is taken. A value of 1 sends the statement to the
        ' local H connection instead of the numbered one.
        If m_shoUseLO(m_shoUseDatabase) = 1 Then
            ' Both Closed and Broken are tested so that a connection which failed earlier is
            ' rebuilt by GetConnectionH before use. An open connection is reused as it is.
            If m_ConnectionH.State = ConnectionState.Closed Or m_ConnectionH.State = ConnectionState.Broken Then
                GetConnectionH()
            End If
            ' The command text is assigned once here and reused by all three attempts below.
            m_commandH.CommandText = m_strSQL
            Try
                ' ExecuteNonQuery returns the affected-row count, which the caller reads from
                ' m_lngReturn. If all three attempts fail, m_lngReturn keeps whatever value it had
                ' before this call.
                m_lngReturn = m_commandH.ExecuteNonQuery()       ' Run SQL
            Catch ex1 As Exception
                ' Thread.Sleep takes milliseconds, so each pause is twice p_shoTimer. With
                ' p_shoTimer = 500, each wait is 1000 ms, and a statement that never succeeds
                ' costs about two seconds before the message appears. The calling thread is
                ' blocked for the whole pause.
                System.Threading.Thread.Sleep(p_shoTimer * 2)    ' Sleep and try again
                ' The state is checked again because the failure may have come from a dropped
                ' connection. If the connection is still open, the retry simply reruns the same
                ' command.
                If m_ConnectionH.State = ConnectionState.Closed Or m_ConnectionH.State = ConnectionState.Broken Then
                    GetConnectionH()
                End If
                Try
                    m_lngReturn = m_commandH.ExecuteNonQuery()
                Catch ex2 As Exception
                    System.Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionH.State = ConnectionState.Closed Or m_ConnectionH.State = ConnectionState.Broken Then
                        GetConnectionH()
                    End If
                    Try
                        m_lngReturn = m_commandH.ExecuteNonQuery()
                    Catch ex3 As Exception
                        ex = ex3
                        ' Reached only on the third consecutive failure. The message carries the
                        ' exception text, stack trace, source and the full SQL, so the failing
                        ' statement can be identified.
                        MsgBox("DraraFen - " & Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex.Message & "    " _
                            & ex.StackTrace & "    " & ex.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@support-desk.example. " _
                           & "Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                        ' Returning here skips the reset of m_shoUseDatabase at the end of the
                        ' method. After a failed write, the same database selection therefore
                        ' stays in effect for the next call.
                        Return
                    End Try
                End Try
            End Try
        Else
            ' Called on every write that is not routed locally, before the connection for the
            ' selected database is checked.
            OnlineSQL()                              ' Need an online connection
            ' Only the values 1 to 5 have a branch. Any other number runs nothing, shows no
            ' message, leaves m_lngReturn untouched and falls through to the reset below.
            Select Case m_shoUseDatabase
                ' Each numbered case repeats the local pattern with its own connection, command
                ' and GetConnectionHDB routine. A change to the retry or error handling has to be
                ' made in every case and in the local branch.
                Case 1
                    If m_ConnectionHDB1.State = ConnectionState.Closed Or m_ConnectionHDB1.State = ConnectionState.Broken Then
                        GetConnectionHDB1()
                    End If
                    ' Only the command belonging to the selected database receives m_strSQL; the
                    ' other numbered commands keep their previous text.
                    m_commandHDB1.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandHDB1.ExecuteNonQuery()
                    Catch ex1 As Exception
                        ' Same pause as the local branch: twice p_shoTimer milliseconds before the
                        ' connection check and the second attempt.
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionHDB1.State = ConnectionState.Closed Or m_ConnectionHDB1.State = ConnectionState.Broken Then
                            GetConnectionHDB1()
                        End If
                        Try
                            m_lngReturn = m_commandHDB1.ExecuteNonQuery()
                        Catch ex2 As Exception
                            System.Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionHDB1.State = ConnectionState.Closed Or m_ConnectionHDB1.State = ConnectionState.Broken Then
                                GetConnectionHDB1()
                            End If
                            Try
                                m_lngReturn = m_commandHDB1.ExecuteNonQuery()
                            Catch ex3 As Exception
                                ex = ex3
                                MsgBox("DraraFen - " & Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex.Message & "    " _
                                    & ex.StackTrace & "    " & ex.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@support-desk.example. " _
                                   & "Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                ' As in the local branch, returning here leaves m_shoUseDatabase
                                ' at 1 instead of clearing it.
                                Return
                            End Try
                        End Try
                    End Try
                ' Database 2 follows the identical three-attempt sequence on m_ConnectionHDB2 and
                ' m_commandHDB2.
                Case 2
                    If m_ConnectionHDB2.State = ConnectionState.Closed Or m_ConnectionHDB2.State = ConnectionState.Broken Then
                        GetConnectionHDB2()
                    End If
                    m_commandHDB2.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandHDB2.ExecuteNonQuery()
                    Catch ex1 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionHDB2.State = ConnectionState.Closed Or m_ConnectionHDB2.State = ConnectionState.Broken Then
                            GetConnectionHDB2()
                        End If
                        Try
                            m_lngReturn = m_commandHDB2.ExecuteNonQuery()
                        Catch ex2 As Exception
                            System.Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionHDB2.State = ConnectionState.Closed Or m_ConnectionHDB2.State = ConnectionState.Broken Then
                                GetConnectionHDB2()
                            End If
                            Try
                                m_lngReturn = m_commandHDB2.ExecuteNonQuery()
                            Catch ex3 As Exception
                                ex = ex3
                                MsgBox("DraraFen - " & Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex.Message & "    " _
                                    & ex.StackTrace & "    " & ex.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@support-desk.example. " _
                                   & "Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                Return
                            End Try
                        End Try
                    End Try
                ' Database 3 uses m_ConnectionHDB3 and m_commandHDB3, with the same reconnect,
                ' pause and final message.
                Case 3
                    If m_ConnectionHDB3.State = ConnectionState.Closed Or m_ConnectionHDB3.State = ConnectionState.Broken Then
                        GetConnectionHDB3()
                    End If
                    m_commandHDB3.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandHDB3.ExecuteNonQuery()
                    Catch ex1 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionHDB3.State = ConnectionState.Closed Or m_ConnectionHDB3.State = ConnectionState.Broken Then
                            GetConnectionHDB3()
                        End If
                        Try
                            m_lngReturn = m_commandHDB3.ExecuteNonQuery()
                        Catch ex2 As Exception
                            System.Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionHDB3.State = ConnectionState.Closed Or m_ConnectionHDB3.State = ConnectionState.Broken Then
                                GetConnectionHDB3()
                            End If
                            Try
                                m_lngReturn = m_commandHDB3.ExecuteNonQuery()
                            Catch ex3 As Exception
                                ex = ex3
                                MsgBox("DraraFen - " & Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex.Message & "    " _
                                    & ex.StackTrace & "    " & ex.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@support-desk.example. " _
                                   & "Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                Return
                            End Try
                        End Try
                    End Try
                ' Database 4 uses m_ConnectionHDB4 and m_commandHDB4 in the same way.
                Case 4
                    If m_ConnectionHDB4.State = ConnectionState.Closed Or m_ConnectionHDB4.State = ConnectionState.Broken Then
                        GetConnectionHDB4()
                    End If
                    m_commandHDB4.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandHDB4.ExecuteNonQuery()
                    Catch ex1 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionHDB4.State = ConnectionState.Closed Or m_ConnectionHDB4.State = ConnectionState.Broken Then
                            GetConnectionHDB4()
                        End If
                        Try
                            m_lngReturn = m_commandHDB4.ExecuteNonQuery()
                        Catch ex2 As Exception
                            System.Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionHDB4.State = ConnectionState.Closed Or m_ConnectionHDB4.State = ConnectionState.Broken Then
                                GetConnectionHDB4()
                            End If
                            Try
                                m_lngReturn = m_commandHDB4.ExecuteNonQuery()
                            Catch ex3 As Exception
                                ex = ex3
                                MsgBox("DraraFen - " & Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex.Message & "    " _
                                    & ex.StackTrace & "    " & ex.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@support-desk.example. " _
                                   & "Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                Return
                            End Try
                        End Try
                    End Try
                ' Database 5 is the highest number handled; anything above it matches no case.
                Case 5
                    If m_ConnectionHDB5.State = ConnectionState.Closed Or m_ConnectionHDB5.State = ConnectionState.Broken Then
                        GetConnectionHDB5()
                    End If
                    m_commandHDB5.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandHDB5.ExecuteNonQuery()
                    Catch ex1 As Exception
                        System.Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionHDB5.State = ConnectionState.Closed Or m_ConnectionHDB5.State = ConnectionState.Broken Then
                            GetConnectionHDB5()
                        End If
                        Try
                            m_lngReturn = m_commandHDB5.ExecuteNonQuery()
                        Catch ex2 As Exception
                            System.Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionHDB5.State = ConnectionState.Closed Or m_ConnectionHDB5.State = ConnectionState.Broken Then
                                GetConnectionHDB5()
                            End If
                            Try
                                m_lngReturn = m_commandHDB5.ExecuteNonQuery()
                            Catch ex3 As Exception
                                ex = ex3
                                MsgBox("DraraFen - " & Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex.Message & "    " _
                                    & ex.StackTrace & "    " & ex.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@support-desk.example. " _
                                   & "Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                Return
                            End Try
                        End Try
                    End Try
            End Select
        End If
        ' Clearing the selection makes the next call fall back to p_shoDataBase unless the caller
        ' sets m_shoUseDatabase again. This line runs after a successful write and after an
        ' unmatched database number, but not after the error paths that return early.
        m_shoUseDatabase = 0
    End Sub

    ''' <summary>
    ''' Runs m_strSQL on the W connection with the same reconnect and three-attempt retry. It
    ''' neither reads nor clears m_shoUseDatabase and never calls OnlineSQL, so no database
    ''' selection affects it.
    ''' </summary>
    Private Sub WriteDataW()
        '-----------------------------------------------------------------------
        ' Writes Work SQL statements 
        '-----------------------------------------------------------------------
        Dim ex As Exception
        ' A closed or broken W connection is rebuilt by GetConnectionW before the command text is
        ' set and run.
        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If
        m_commandW.CommandText = m_strSQL
        Try
            ' On success m_lngReturn holds the affected-row count. After three failures it keeps
            ' its earlier value, and only the message box reports the error.
            m_lngReturn = m_commandW.ExecuteNonQuery()       ' Run SQL
        Catch ex1 As Exception
            ' Each failed attempt waits twice p_shoTimer milliseconds, then reconnects only if the
            ' connection is closed or broken.
            System.Threading.Thread.Sleep(p_shoTimer * 2)    ' Sleep and try again
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            Try
                m_lngReturn = m_commandW.ExecuteNonQuery()
            Catch ex2 As Exception
                System.Threading.Thread.Sleep(p_shoTimer * 2)
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                    GetConnectionW()
                End If
                Try
                    m_lngReturn = m_commandW.ExecuteNonQuery()
                Catch ex3 As Exception
                    ex = ex3
                    ' The Return after this message ends the method, though nothing follows the
                    ' outer Try block in any case.
                    MsgBox("DraraFen - " & Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex.Message & "    " _
                        & ex.StackTrace & "    " & ex.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@support-desk.example. " _
                       & "Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                    Return
                End Try
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Always writes through the H connection, whatever m_shoUseDatabase and m_shoUseLO hold.
    ''' Because it does not clear m_shoUseDatabase, it can run between setting a selection and
    ''' calling WriteDataH without changing which database that call uses.
    ''' </summary>
    Private Sub WriteLocalHistory()
        '-----------------------------------------------------------------------
        ' Writes SQL statements to local history.
        '-----------------------------------------------------------------------
        Dim ex As Exception

        ' Same reconnect rule as the other writers: only a Closed or Broken state triggers
        ' GetConnectionH.
        If m_ConnectionH.State = ConnectionState.Closed Or m_ConnectionH.State = ConnectionState.Broken Then
            GetConnectionH()
        End If
        ' This replaces whatever text m_commandH held, including any left from a local WriteDataH
        ' call, since both share the same command.
        m_commandH.CommandText = m_strSQL
        Try
            m_lngReturn = m_commandH.ExecuteNonQuery()       ' Run SQL
        Catch ex1 As Exception
            ' Up to two pauses of twice p_shoTimer milliseconds each are spent before giving up.
            System.Threading.Thread.Sleep(p_shoTimer * 2)    ' Sleep and try again
            If m_ConnectionH.State = ConnectionState.Closed Or m_ConnectionH.State = ConnectionState.Broken Then
                GetConnectionH()
            End If
            Try
                m_lngReturn = m_commandH.ExecuteNonQuery()
            Catch ex2 As Exception
                System.Threading.Thread.Sleep(p_shoTimer * 2)
                If m_ConnectionH.State = ConnectionState.Closed Or m_ConnectionH.State = ConnectionState.Broken Then
                    GetConnectionH()
                End If
                Try
                    m_lngReturn = m_commandH.ExecuteNonQuery()
                Catch ex3 As Exception
                    ex = ex3
                    ' The added "History Database:" label separates this failure from the
                    ' otherwise identical WriteDataH message, even though both use the H
                    ' connection. No Return follows, but the method ends after the message either
                    ' way, with m_lngReturn still holding its earlier value.
                    MsgBox("DraraFen - " & Name & " - Error Line Number: " & m_strErrorLine & "     History Database:  Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex.Message & "    " _
                        & ex.StackTrace & "    " & ex.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@support-desk.example. " _
                       & "Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                End Try
            End Try
        End Try
    End Sub

End Class
