' Runs the SQL held in the shared field m_strSQL against one of several database connections, and
' reads query results into one of three shared tables. Callers set m_strSQL first, plus
' m_shoUseDatabase for writes or m_strWhichRead for reads, and then call the routine. Both
' selectors are reset to 0 or an empty string when the routine reaches its end. Each routine
' rebuilds its connection when it is closed or broken and makes up to three attempts, pausing for
' twice p_shoTimer milliseconds before each retry. After the third failure a critical message box
' shows the error, the error-line marker and the SQL text, and no exception is raised to the
' caller.
Partial Public Class FrmOwedCreditors
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sends m_strSQL as a non-query to one connection chosen by m_shoUseDatabase and stores the
    ''' result in m_lngReturn. When m_shoUseLO for that database is 1, m_Connection and m_command
    ''' are used. Otherwise OnlineSQL runs first and then one of five numbered connection and
    ''' command pairs is used. If every attempt fails, m_lngReturn keeps whatever value it held
    ''' before the call.
    ''' </summary>
    Private Sub WriteData()  'THIS SUBROUTINE WILL PROCESS SQL COMMANDS

        'USE MAIN OR FOR THAT CLIENT
        'USE BUSINESS OR OFFLINE DATA
        'IF BUSINESS NEED TO UPDATE OFFLINE DATA
        'AND ALWAYS UPDATE MAIN
        'U = UPDATE, I = INSERT, D = DELETE

        If m_shoUseDatabase = 0 Then 'THIS IS FOR MAIN DATABASE ONLY
            ' A zero selector falls back to p_shoDataBase. This must happen before m_shoUseLO is
            ' indexed, or element 0 would be read instead of the default database.
            m_shoUseDatabase = p_shoDataBase
        End If
        ' Only a value of exactly 1 takes this branch. Any other value in m_shoUseLO for the
        ' chosen database goes to the OnlineSQL path below.
        If m_shoUseLO(m_shoUseDatabase) = 1 Then 'THIS IS FOR OFFLINE DATABASE ONLY
            ' Open and connecting states are left alone. Only a closed or broken connection is
            ' rebuilt through GetConnection before the command text is set.
            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                GetConnection()
            End If

            ' The shared command object is reused, so its text is replaced on each call and every
            ' retry below runs the same SQL.
            m_command.CommandText = m_strSQL

            Try
                ' ExecuteNonQuery returns the number of rows affected by update, insert and delete
                ' statements, and -1 for other statements.
                m_lngReturn = m_command.ExecuteNonQuery()
            Catch ex As Exception
                ' With p_shoTimer at 500, for example, the thread blocks for 1000 milliseconds
                ' before the second attempt and again before the third. A write that fails three
                ' times therefore holds the calling thread for about two seconds plus the attempts
                ' themselves.
                Threading.Thread.Sleep(p_shoTimer * 2)
                ' The state is checked again because the failed attempt may have left the
                ' connection closed or broken. An open connection is reused as is.
                If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                    GetConnection()
                End If
                Try
                    m_lngReturn = m_command.ExecuteNonQuery()
                Catch ex1 As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                        GetConnection()
                    End If
                    Try
                        ' This third attempt is the last one, and its failure is reported rather
                        ' than retried.
                        m_lngReturn = m_command.ExecuteNonQuery()
                    Catch ex2 As Exception
                        MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                        ' Leaving here skips the reset at the end of the routine, so
                        ' m_shoUseDatabase keeps the selected number into the next call.
                        Exit Sub
                    End Try
                End Try
            End Try

        Else

            ' OnlineSQL is called before any numbered connection is checked or any command runs.
            ' It is not called on the m_shoUseLO path.
            OnlineSQL()

            ' Values 1 to 5 each pick their own connection, command and GetConnectionDB routine.
            ' Any other value matches no case, so no SQL runs here and the routine still reaches
            ' the reset below.
            Select Case m_shoUseDatabase
                Case 1
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        GetConnectionDB1()
                    End If

                    ' Each numbered case repeats the same pattern as the branch above. It rebuilds
                    ' the connection if it is closed or broken, sets the text, then tries up to
                    ' three times with the same pauses.
                    m_commandDB1.CommandText = m_strSQL

                    Try
                        m_lngReturn = m_commandDB1.ExecuteNonQuery()
                    Catch ex As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                            GetConnectionDB1()
                        End If
                        Try
                            m_lngReturn = m_commandDB1.ExecuteNonQuery()
                        Catch ex1 As Exception
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                                GetConnectionDB1()
                            End If
                            Try
                                m_lngReturn = m_commandDB1.ExecuteNonQuery()
                            Catch ex2 As Exception
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                Exit Sub
                            End Try
                        End Try
                    End Try

                Case 2
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                        GetConnectionDB2()
                    End If

                    m_commandDB2.CommandText = m_strSQL

                    Try
                        m_lngReturn = m_commandDB2.ExecuteNonQuery()
                    Catch ex As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                            GetConnectionDB2()
                        End If
                        Try
                            m_lngReturn = m_commandDB2.ExecuteNonQuery()
                        Catch ex1 As Exception
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                                GetConnectionDB2()
                            End If
                            Try
                                m_lngReturn = m_commandDB2.ExecuteNonQuery()
                            Catch ex2 As Exception
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                Exit Sub
                            End Try
                        End Try
                    End Try

                Case 3
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                        GetConnectionDB3()
                    End If

                    m_commandDB3.CommandText = m_strSQL

                    Try
                        m_lngReturn = m_commandDB3.ExecuteNonQuery()
                    Catch ex As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                            GetConnectionDB3()
                        End If
                        Try
                            m_lngReturn = m_commandDB3.ExecuteNonQuery()
                        Catch ex1 As Exception
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                                GetConnectionDB3()
                            End If
                            Try
                                m_lngReturn = m_commandDB3.ExecuteNonQuery()
                            Catch ex2 As Exception
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                Exit Sub
                            End Try
                        End Try
                    End Try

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
                        Catch ex1 As Exception
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                                GetConnectionDB4()
                            End If
                            Try
                                m_lngReturn = m_commandDB4.ExecuteNonQuery()
                            Catch ex2 As Exception
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                Exit Sub
                            End Try
                        End Try
                    End Try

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
                        Catch ex1 As Exception
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                                GetConnectionDB5()
                            End If
                            Try
                                m_lngReturn = m_commandDB5.ExecuteNonQuery()
                            Catch ex2 As Exception
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                Exit Sub
                            End Try
                        End Try
                    End Try

            End Select

        End If

        ' Clearing the selector means the next call falls back to p_shoDataBase unless the caller
        ' sets m_shoUseDatabase again.
        m_shoUseDatabase = 0

    End Sub

    ''' <summary>
    ''' Performs the same three-attempt write as WriteData, but always against m_ConnectionM and
    ''' m_commandM. It has no database selector, no OnlineSQL call and no reset, and the row count
    ''' goes to m_lngReturn.
    ''' </summary>
    Private Sub WriteDataM()  'THIS SUBROUTINE WILL PROCESS SQL COMMANDS ONLY FOR MAIN MASTER DATA TABLE

        If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then
            GetConnectionM()
        End If

        m_commandM.CommandText = m_strSQL

        Try
            m_lngReturn = m_commandM.ExecuteNonQuery()
        Catch ex As Exception
            ' The pause uses the same p_shoTimer value as every other routine here, so changing
            ' that value alters all retry delays together.
            Threading.Thread.Sleep(p_shoTimer * 2)
            If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then
                GetConnectionM()
            End If
            Try
                m_lngReturn = m_commandM.ExecuteNonQuery()
            Catch ex1 As Exception
                Threading.Thread.Sleep(p_shoTimer * 2)
                If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then
                    GetConnectionM()
                End If
                Try
                    m_lngReturn = m_commandM.ExecuteNonQuery()
                Catch ex2 As Exception
                    ' The message is shown only after the third failure. The exception is not
                    ' rethrown, and m_lngReturn keeps its earlier value.
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                    Exit Sub
                End Try
            End Try
        End Try

    End Sub

    ''' <summary>
    ''' Follows the same pattern as WriteDataM, using m_ConnectionW, m_commandW and GetConnectionW
    ''' instead.
    ''' </summary>
    Private Sub WriteDataW()  'THIS SUBROUTINE WILL PROCESS SQL COMMANDS ONLY FOR CLIENT MASTER DATA TABLE

        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
            GetConnectionW()
        End If

        m_commandW.CommandText = m_strSQL

        Try
            m_lngReturn = m_commandW.ExecuteNonQuery()
        Catch ex As Exception
            Threading.Thread.Sleep(p_shoTimer * 2)
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                GetConnectionW()
            End If
            Try
                m_lngReturn = m_commandW.ExecuteNonQuery()
            Catch ex1 As Exception
                Threading.Thread.Sleep(p_shoTimer * 2)
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then
                    GetConnectionW()
                End If
                Try
                    m_lngReturn = m_commandW.ExecuteNonQuery()
                Catch ex2 As Exception
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                    Exit Sub
                End Try
            End Try
        End Try

    End Sub

    ''' <summary>
    ''' Fills one of three shared tables with the rows returned by m_strSQL over m_Connection,
    ''' choosing the table from m_strWhichRead. "1" fills m_recSelect1, "R" or "r" fills
    ''' m_recSelectR, and anything else, including an empty string, fills m_recSelect. It ignores
    ''' m_shoUseDatabase and m_shoUseLO.
    ''' </summary>
    Private Sub ReadMain() 'THIS IS THE GENERAL READ FOR DRARAFEN TABLES

        'CLEAR PREVIOUS DATA
        Select Case UCase(m_strWhichRead)
            ' Both sides go through UCase, so the comparison ignores case. The digit is unchanged
            ' by it.
            Case UCase("1")
                m_recSelect1.Clear()
            Case UCase("R")
                m_recSelectR.Clear()
            ' Clearing before the fill stops rows from an earlier query from being mixed with the
            ' new result.
            Case Else
                m_recSelect.Clear()
        End Select

        If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
            GetConnection()
        End If

        ' A new adapter is built on every call from the current SQL and connection, after the
        ' connection check. The same adapter is reused for both retries.
        m_daDataAdapter = New OleDb.OleDbDataAdapter(m_strSQL, m_Connection)

        Try
            Select Case UCase(m_strWhichRead)
                Case UCase("1")
                    ' Fill adds rows to the given table. If the connection is closed, the adapter
                    ' opens it for the fill and closes it again afterwards.
                    m_daDataAdapter.Fill(m_recSelect1)
                Case UCase("R")
                    m_daDataAdapter.Fill(m_recSelectR)
                Case Else
                    m_daDataAdapter.Fill(m_recSelect)
            End Select
        Catch ex As Exception
            Threading.Thread.Sleep(p_shoTimer * 2)
            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                GetConnection()
            End If
            Try
                Select Case UCase(m_strWhichRead)
                    Case UCase("1")
                        ' The table is cleared again before each retry so that rows a failed Fill
                        ' had already added are not kept alongside the retried result.
                        m_recSelect1.Clear()
                        m_daDataAdapter.Fill(m_recSelect1)
                    Case UCase("R")
                        m_recSelectR.Clear()
                        m_daDataAdapter.Fill(m_recSelectR)
                    Case Else
                        m_recSelect.Clear()
                        m_daDataAdapter.Fill(m_recSelect)
                End Select
            Catch ex1 As Exception
                Threading.Thread.Sleep(p_shoTimer * 2)
                If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                    GetConnection()
                End If
                Try
                    Select Case UCase(m_strWhichRead)
                        Case UCase("1")
                            m_recSelect1.Clear()
                            m_daDataAdapter.Fill(m_recSelect1)
                        Case UCase("R")
                            m_recSelectR.Clear()
                            m_daDataAdapter.Fill(m_recSelectR)
                        Case Else
                            m_recSelect.Clear()
                            m_daDataAdapter.Fill(m_recSelect)
                    End Select
                Catch ex2 As Exception
                    ' There is no Exit Sub here, unlike the write routines. Control falls through
                    ' to the reset below, leaving the chosen table empty or partly filled.
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbNewLine & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                End Try
            End Try
        End Try

        ' This reset runs whether or not the read succeeded. The next call therefore fills
        ' m_recSelect unless the caller sets m_strWhichRead again.
        m_strWhichRead = ""

    End Sub

End Class
