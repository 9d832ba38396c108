' Runs the SQL held in m_strSQL against a chosen OleDb connection, either filling a form-level
' result table or executing a non-query whose row count goes to m_lngReturn. Callers pass
' everything through fields: they set m_strSQL, optionally m_strWhichRead and m_shoUseDatabase,
' then call ReadData or WriteData. The database number picks m_Connection when m_shoUseLO for it
' is 1, and otherwise one of the numbered connections 1 to 5, which are always preceded by a call
' to OnlineSQL. Each method makes up to three attempts, pausing and reconnecting in between, and
' reports the last failure in a critical message box.
Imports System.Data.OleDb
Imports System.Threading
Imports System.Windows.Forms

Partial Public Class FrmLetters
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Built fresh by each ReadData call on whichever connection was chosen, then reused unchanged
    ''' by that call's retries; WriteData does not use it.
    ''' </summary>
    Private m_daDataAdapter As System.Data.OleDb.OleDbDataAdapter

    ''' <summary>
    ''' Database number for the next call. Zero, which is what comparing a Short with Nothing tests,
    ''' means use p_shoDataBase. Both methods set it back to zero on their normal exit path, so a
    ''' caller must set it again before every call that needs a non-default database.
    ''' </summary>
    Private m_shoUseDatabase As Short
    ''' <summary>
    ''' Picks which result table ReadData clears and fills. Both sides go through UCase, so "acc"
    ''' and "ACC" both select m_recSelectAcc; an empty or unrecognised value falls through to
    ''' m_recSelect.
    ''' </summary>
    Private m_strWhichRead As String

    ''' <summary>
    ''' Fills the result table named by m_strWhichRead with the rows returned by m_strSQL. The
    ''' target is cleared first because Fill adds rows to whatever a table already holds, so without
    ''' the clear a second read would append to the first. Errors never leave this method: after
    ''' three failed Fill attempts it reports the error and still falls through to reset its
    ''' selector fields.
    ''' </summary>
    Private Sub ReadData()

        Select Case UCase(m_strWhichRead)
            Case UCase("1")
                m_recSelect1.Clear()
            Case UCase("2")
                m_recSelect2.Clear()
            Case UCase("_Company")
                m_recSelect_Company.Clear()
            Case UCase("_Other")
                m_recSelect_Other.Clear()
            Case UCase("C")
                m_recSelectC.Clear()
            Case UCase("Acc")
                m_recSelectAcc.Clear()
            Case UCase("Del")
                m_recSelectDel.Clear()
            Case UCase("P1")
                m_recSelectP1.Clear()
            Case UCase("RI")
                m_recSelectRI.Clear()
            Case Else
                m_recSelect.Clear()
        End Select

        ' Zero means no override was set, so the default is used. Example: with m_shoUseDatabase
        ' at 0 and p_shoDataBase at 3, this call reads through m_ConnectionDB3 unless
        ' m_shoUseLO(3) is 1.
        If m_shoUseDatabase = Nothing Then
            m_shoUseDatabase = p_shoDataBase
        End If
        ' A value of 1 for the chosen database routes the query through m_Connection and skips
        ' OnlineSQL; any other value uses the numbered connection below.
        If m_shoUseLO(m_shoUseDatabase) = 1 Then
            ' Only a Closed or Broken connection is re-established; a connection in any other
            ' state is used as it is.
            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                GetConnection()
            End If
            ' The adapter takes the text of m_strSQL as it is at this moment, so assigning
            ' m_strSQL later in this call does not change what the retries run.
            m_daDataAdapter = New System.Data.OleDb.OleDbDataAdapter(m_strSQL, m_Connection)
        Else
            ' OnlineSQL runs before the statement is handed to an adapter, so any change it makes
            ' to m_strSQL is what gets executed.
            OnlineSQL()
            ' Only database numbers 1 to 5 have a case here; each repeats the same steps of
            ' reconnecting when Closed or Broken and then building the adapter on that connection.
            Select Case m_shoUseDatabase
                Case 1
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        GetConnectionDB1()
                    End If
                    m_daDataAdapter = New System.Data.OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB1)
                Case 2
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                        GetConnectionDB2()
                    End If
                    m_daDataAdapter = New System.Data.OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB2)
                Case 3
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                        GetConnectionDB3()
                    End If
                    m_daDataAdapter = New System.Data.OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB3)
                Case 4
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                        GetConnectionDB4()
                    End If
                    m_daDataAdapter = New System.Data.OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB4)
                Case 5
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                        GetConnectionDB5()
                    End If
                    m_daDataAdapter = New System.Data.OleDb.OleDbDataAdapter(m_strSQL, m_ConnectionDB5)
            End Select
        End If


        ' Up to three attempts are nested: each Catch waits, reconnects the chosen connection if
        ' it has dropped, and tries the next Fill with the same adapter.
        Try

            ' Uses the same selector as the clearing step above, so the table filled is the one
            ' just emptied.
            Select Case UCase(m_strWhichRead)
                Case UCase("1")
                    m_daDataAdapter.Fill(m_recSelect1)
                Case UCase("2")
                    m_daDataAdapter.Fill(m_recSelect2)
                Case UCase("_Company")
                    m_daDataAdapter.Fill(m_recSelect_Company)
                Case UCase("_Other")
                    m_daDataAdapter.Fill(m_recSelect_Other)
                Case UCase("C")
                    m_daDataAdapter.Fill(m_recSelectC)
                Case UCase("Acc")
                    m_daDataAdapter.Fill(m_recSelectAcc)
                Case UCase("Del")
                    m_daDataAdapter.Fill(m_recSelectDel)
                Case UCase("P1")
                    m_daDataAdapter.Fill(m_recSelectP1)
                Case UCase("RI")
                    m_daDataAdapter.Fill(m_recSelectRI)
                Case Else
                    m_daDataAdapter.Fill(m_recSelect)
            End Select

        Catch ex As Exception
            ' Pause before retrying for twice p_shoTimer milliseconds; with p_shoTimer at 250 the
            ' wait is 500 ms.
            Thread.Sleep(p_shoTimer * 2)
            ' The same branch test as before the first attempt chooses which connection to check,
            ' so the retry goes to the database picked at the top of the method.
            If m_shoUseLO(m_shoUseDatabase) = 1 Then
                If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                    GetConnection()
                End If
            Else
                Select Case m_shoUseDatabase
                    Case 1
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                            GetConnectionDB1()
                        End If
                    Case 2
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                            GetConnectionDB2()
                        End If
                    Case 3
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                            GetConnectionDB3()
                        End If
                    Case 4
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                            GetConnectionDB4()
                        End If
                    Case 5
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                            GetConnectionDB5()
                        End If
                End Select
            End If
            ' Second attempt, with the same adapter and statement. The table is cleared again
            ' before this Fill.
            Try

                Select Case UCase(m_strWhichRead)
                    Case UCase("1")
                        m_recSelect1.Clear()
                        m_daDataAdapter.Fill(m_recSelect1)
                    Case UCase("2")
                        m_recSelect2.Clear()
                        m_daDataAdapter.Fill(m_recSelect2)
                    Case UCase("_Company")
                        m_recSelect_Company.Clear()
                        m_daDataAdapter.Fill(m_recSelect_Company)
                    Case UCase("_Other")
                        m_recSelect_Other.Clear()
                        m_daDataAdapter.Fill(m_recSelect_Other)
                    Case UCase("C")
                        m_recSelectC.Clear()
                        m_daDataAdapter.Fill(m_recSelectC)
                    Case UCase("Acc")
                        m_recSelectAcc.Clear()
                        m_daDataAdapter.Fill(m_recSelectAcc)
                    Case UCase("Del")
                        m_recSelectDel.Clear()
                        m_daDataAdapter.Fill(m_recSelectDel)
                    Case UCase("P1")
                        m_recSelectP1.Clear()
                        m_daDataAdapter.Fill(m_recSelectP1)
                    Case UCase("RI")
                        m_recSelectRI.Clear()
                        m_daDataAdapter.Fill(m_recSelectRI)
                    Case Else
                        m_recSelect.Clear()
                        m_daDataAdapter.Fill(m_recSelect)
                End Select

            Catch ex2 As Exception
                ' Second pause and reconnect, identical to the first, before the last attempt.
                Thread.Sleep(p_shoTimer * 2)
                If m_shoUseLO(m_shoUseDatabase) = 1 Then
                    If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                        GetConnection()
                    End If
                Else
                    Select Case m_shoUseDatabase
                        Case 1
                            If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                                GetConnectionDB1()
                            End If
                        Case 2
                            If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                                GetConnectionDB2()
                            End If
                        Case 3
                            If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                                GetConnectionDB3()
                            End If
                        Case 4
                            If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                                GetConnectionDB4()
                            End If
                        Case 5
                            If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                                GetConnectionDB5()
                            End If
                    End Select
                End If
                ' Final attempt; if it also fails, the error is only reported and not rethrown.
                Try

                    Select Case UCase(m_strWhichRead)
                        Case UCase("1")
                            m_recSelect1.Clear()
                            m_daDataAdapter.Fill(m_recSelect1)
                        Case UCase("2")
                            m_recSelect2.Clear()
                            m_daDataAdapter.Fill(m_recSelect2)
                        Case UCase("_Company")
                            m_recSelect_Company.Clear()
                            m_daDataAdapter.Fill(m_recSelect_Company)
                        Case UCase("_Other")
                            m_recSelect_Other.Clear()
                            m_daDataAdapter.Fill(m_recSelect_Other)
                        Case UCase("C")
                            m_recSelectC.Clear()
                            m_daDataAdapter.Fill(m_recSelectC)
                        Case UCase("Acc")
                            m_recSelectAcc.Clear()
                            m_daDataAdapter.Fill(m_recSelectAcc)
                        Case UCase("Del")
                            m_recSelectDel.Clear()
                            m_daDataAdapter.Fill(m_recSelectDel)
                        Case UCase("P1")
                            m_recSelectP1.Clear()
                            m_daDataAdapter.Fill(m_recSelectP1)
                        Case UCase("RI")
                            m_recSelectRI.Clear()
                            m_daDataAdapter.Fill(m_recSelectRI)
                        Case Else
                            m_recSelect.Clear()
                            m_daDataAdapter.Fill(m_recSelect)
                    End Select

                Catch ex3 As Exception
                    ' The message includes Me.Name, m_strErrorLine, the exception text, stack
                    ' trace and the failing m_strSQL. Execution continues once the box is closed,
                    ' leaving the table with whatever rows the last failed Fill added, if any.
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       " & "Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                End Try
            End Try
        End Try

        ' Clears the one-call override so the next call falls back to p_shoDataBase.
        m_shoUseDatabase = Nothing

        ' Resetting the selector means a later call that does not set m_strWhichRead fills
        ' m_recSelect.
        m_strWhichRead = ""
        Exit Sub

    End Sub


    ''' <summary>
    ''' Executes m_strSQL as a non-query on the chosen database and stores the affected-row count in
    ''' m_lngReturn. It follows the same database choice and three-attempt pattern as ReadData, but
    ''' uses one command object per connection instead of an adapter. When all three attempts fail
    ''' it shows the error and leaves through Exit Sub, which skips the reset at the end, so
    ''' m_shoUseDatabase then stays set for the next call and m_lngReturn keeps the value it held
    ''' before.
    ''' </summary>
    Private Sub WriteData()
        ' Same default rule as ReadData: zero selects p_shoDataBase.
        If m_shoUseDatabase = Nothing Then
            m_shoUseDatabase = p_shoDataBase
        End If

        ' Local path: m_command is reused, only its text is replaced on each call, and OnlineSQL
        ' is not run.
        If m_shoUseLO(m_shoUseDatabase) = 1 Then
            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                GetConnection()
            End If
            ' CommandText is set once, before the first attempt, so all three attempts execute the
            ' same statement.
            m_command.CommandText = m_strSQL
            Try
                ' ExecuteNonQuery returns the number of rows affected for UPDATE, INSERT and
                ' DELETE statements and -1 for other statement types.
                m_lngReturn = m_command.ExecuteNonQuery()
            Catch ex As Exception
                ' Waits twice p_shoTimer milliseconds and reconnects only if the connection is
                ' Closed or Broken before trying again.
                Thread.Sleep(p_shoTimer * 2)
                If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                    GetConnection()
                End If
                Try
                    m_lngReturn = m_command.ExecuteNonQuery()
                Catch ex2 As Exception
                    Thread.Sleep(p_shoTimer * 2)
                    If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                        GetConnection()
                    End If

                    Try
                        m_lngReturn = m_command.ExecuteNonQuery()
                    Catch ex3 As Exception
                        MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       " & "Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                        ' Leaves before the reset at the end, so m_shoUseDatabase is not cleared
                        ' after a failed write.
                        Exit Sub
                    End Try
                End Try
            End Try
        Else
            ' Remote path: OnlineSQL runs before m_strSQL is copied into the numbered command, so
            ' the command receives m_strSQL as it stands after that call.
            OnlineSQL()
            ' Each numbered case repeats the local path's steps with its own connection and
            ' command pair; a number outside 1 to 5 matches no case, so no statement is run and
            ' m_lngReturn is left as it was.
            Select Case m_shoUseDatabase
                Case 1
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        GetConnectionDB1()
                    End If
                    ' Each connection has its own command, so setting CommandText here does not
                    ' touch the commands of the other databases.
                    m_commandDB1.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB1.ExecuteNonQuery()
                    Catch ex As Exception
                        Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                            GetConnectionDB1()
                        End If
                        Try
                            m_lngReturn = m_commandDB1.ExecuteNonQuery()
                        Catch ex2 As Exception
                            Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                                GetConnectionDB1()
                            End If

                            ' Third attempt for database 1; a failure here is shown and ends the
                            ' method.
                            Try
                                m_lngReturn = m_commandDB1.ExecuteNonQuery()
                            Catch ex3 As Exception
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       " & "Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                Exit Sub
                            End Try
                        End Try
                    End Try
                ' Database 2: the same three attempts as database 1, on m_ConnectionDB2 and
                ' m_commandDB2.
                Case 2
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                        GetConnectionDB2()
                    End If
                    m_commandDB2.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB2.ExecuteNonQuery()
                    Catch ex As Exception
                        Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                            GetConnectionDB2()
                        End If
                        Try
                            m_lngReturn = m_commandDB2.ExecuteNonQuery()
                        Catch ex2 As Exception
                            Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                                GetConnectionDB2()
                            End If

                            Try
                                m_lngReturn = m_commandDB2.ExecuteNonQuery()
                            Catch ex3 As Exception
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       " & "Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                Exit Sub
                            End Try
                        End Try
                    End Try
                ' Database 3: the same three attempts, on m_ConnectionDB3 and m_commandDB3.
                Case 3
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                        GetConnectionDB3()
                    End If
                    m_commandDB3.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB3.ExecuteNonQuery()
                    Catch ex As Exception
                        Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                            GetConnectionDB3()
                        End If
                        Try
                            m_lngReturn = m_commandDB3.ExecuteNonQuery()
                        Catch ex2 As Exception
                            Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                                GetConnectionDB3()
                            End If

                            Try
                                m_lngReturn = m_commandDB3.ExecuteNonQuery()
                            Catch ex3 As Exception
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       " & "Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                Exit Sub
                            End Try
                        End Try
                    End Try
                ' Database 4: the same three attempts, on m_ConnectionDB4 and m_commandDB4.
                Case 4
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                        GetConnectionDB4()
                    End If
                    m_commandDB4.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB4.ExecuteNonQuery()
                    Catch ex As Exception
                        Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                            GetConnectionDB4()
                        End If
                        Try
                            m_lngReturn = m_commandDB4.ExecuteNonQuery()
                        Catch ex2 As Exception
                            Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                                GetConnectionDB4()
                            End If

                            Try
                                m_lngReturn = m_commandDB4.ExecuteNonQuery()
                            Catch ex3 As Exception
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       " & "Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                Exit Sub
                            End Try
                        End Try
                    End Try
                ' Database 5: the same three attempts, on m_ConnectionDB5 and m_commandDB5.
                Case 5
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                        GetConnectionDB5()
                    End If
                    m_commandDB5.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB5.ExecuteNonQuery()
                    Catch ex As Exception
                        Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                            GetConnectionDB5()
                        End If
                        Try
                            m_lngReturn = m_commandDB5.ExecuteNonQuery()
                        Catch ex2 As Exception
                            Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                                GetConnectionDB5()
                            End If

                            Try
                                m_lngReturn = m_commandDB5.ExecuteNonQuery()
                            Catch ex3 As Exception
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex3.Message & "    " & ex3.StackTrace & "    " & ex3.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       " & "Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                Exit Sub
                            End Try
                        End Try
                    End Try
            End Select
        End If

        ' Reached only when no attempt ended in a final Catch, including when no database case
        ' matched; clears the override for the next call.
        m_shoUseDatabase = Nothing

    End Sub

End Class
