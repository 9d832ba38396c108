' Runs the SQL text held in m_strSQL against one of several OLE DB connections. A read fills a
' result container chosen by m_strWhichRead, and a write runs a non-query whose affected-row count
' goes into m_lngReturn. Callers set m_strSQL, and optionally m_shoUseDatabase and m_strWhichRead,
' before calling ReadData or WriteData. Each method picks a connection from m_shoUseDatabase
' (p_shoDataBase when it is 0) and m_shoUseLO, and reopens the connection when it is Closed or
' Broken. It then tries the statement up to three times, with a pause and reconnect check between
' attempts.
Imports System.Data.OleDb
Imports System.Threading

Partial Public Class FrmAdmin
    Inherits Form

    ''' <summary>
    ''' Fills one of four result containers with the rows returned by m_strSQL. m_strWhichRead
    ''' chooses the target without regard to case: "1", "2" and "D" select m_recSelect1,
    ''' m_recSelect2 and m_recSelectD, and any other value, including an empty string, selects
    ''' m_recSelect. Errors do not reach the caller; after the third failed fill a message box
    ''' reports them and the method returns normally.
    ''' </summary>
    Private Sub ReadData()
        ' A zero index means no database was requested for this call, so the default p_shoDataBase
        ' is used. For example, 0 with p_shoDataBase = 2 reads through m_ConnectionDB2, unless
        ' m_shoUseLO(2) is 1.
        If m_shoUseDatabase = 0 Then m_shoUseDatabase = p_shoDataBase
        
        ' The target is emptied first because a data adapter Fill adds rows to what the target
        ' already holds; without this the previous read's rows would stay mixed in with the new
        ' ones. Upper-casing the selector lets "d" pick m_recSelectD just as "D" does.
        Select Case UCase(m_strWhichRead)
            Case UCase("1")
                m_recSelect1.Clear()
            Case UCase("2")
                m_recSelect2.Clear()
            Case UCase("D")
                m_recSelectD.Clear()
            Case Else
                m_recSelect.Clear()
        End Select
        
        ' When m_shoUseLO holds 1 for the chosen index, the shared m_Connection is used whatever
        ' the index is. Any other value routes the read through the numbered connections below.
        If m_shoUseLO(m_shoUseDatabase) = 1 Then
            ' Only a Closed or Broken connection is reopened through GetConnection; an open
            ' connection is reused as it is.
            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                Call GetConnection()
            End If
            ' A new adapter is built for each call, so it carries the m_strSQL set for this read.
            ' The retries further down reuse this same adapter.
            m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_Connection)
        Else
            ' OnlineSQL runs only on the numbered-connection path, and it runs before m_strSQL is
            ' handed to the adapter.
            Call OnlineSQL()
            ' Indexes 1 to 5 each map to their own connection and reconnect routine. A value
            ' outside that range matches no case, so no adapter is built here for this call.
            Select Case m_shoUseDatabase
                Case 1
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        Call GetConnectionDB1()
                    End If
                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionDB1)
                Case 2
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                        Call GetConnectionDB2()
                    End If
                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionDB2)
                Case 3
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                        Call GetConnectionDB3()
                    End If
                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionDB3)
                Case 4
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                        Call GetConnectionDB4()
                    End If
                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionDB4)
                Case 5
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                        Call GetConnectionDB5()
                    End If
                    m_daDataAdapter = New OleDbDataAdapter(m_strSQL, m_ConnectionDB5)
            End Select
        End If

        ' First attempt. Any exception from Fill, whether from a dropped connection or from the
        ' statement itself, leads to the retry below and is not passed to the caller.
        Try
            Select Case UCase(m_strWhichRead)
                Case UCase("1")
                    ' Fill opens no new adapter; it runs the SELECT on the adapter's connection
                    ' and appends the returned rows to the cleared target.
                    m_daDataAdapter.Fill(m_recSelect1)
                Case UCase("2")
                    m_daDataAdapter.Fill(m_recSelect2)
                Case UCase("D")
                    m_daDataAdapter.Fill(m_recSelectD)
                Case Else
                    m_daDataAdapter.Fill(m_recSelect)
            End Select

        Catch Except As Exception
            ' Pauses for twice p_shoTimer milliseconds before retrying. With p_shoTimer = 500 the
            ' pause is one second.
            Thread.Sleep(p_shoTimer * 2)
            ' The reconnect test is repeated because the failed fill may have left the connection
            ' Closed or Broken. The adapter built earlier is kept as it is.
            If m_shoUseLO(m_shoUseDatabase) = 1 Then
                If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                    Call GetConnection()
                End If
            Else
                Select Case m_shoUseDatabase
                    Case 1
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                            Call GetConnectionDB1()
                        End If
                    Case 2
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                            Call GetConnectionDB2()
                        End If
                    Case 3
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                            Call GetConnectionDB3()
                        End If
                    Case 4
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                            Call GetConnectionDB4()
                        End If
                    Case 5
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                            Call GetConnectionDB5()
                        End If
                End Select
            End If
            ' Second attempt. Each branch clears its target again first, since a fill that failed
            ' part way may already have added some rows.
            Try
                Select Case UCase(m_strWhichRead)
                    Case UCase("1")
                        m_recSelect1.Clear()
                        m_daDataAdapter.Fill(m_recSelect1)
                    Case UCase("2")
                        m_recSelect2.Clear()
                        m_daDataAdapter.Fill(m_recSelect2)
                    Case UCase("D")
                        m_recSelectD.Clear()
                        m_daDataAdapter.Fill(m_recSelectD)
                    Case Else
                        m_recSelect.Clear()
                        m_daDataAdapter.Fill(m_recSelect)
                End Select

            Catch Excepty As Exception
                ' Second pause before the last attempt. The total wait before giving up is four
                ' times p_shoTimer, for example 2000 ms when p_shoTimer is 500.
                Thread.Sleep(p_shoTimer * 2)
                If m_shoUseLO(m_shoUseDatabase) = 1 Then
                    If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                        Call GetConnection()
                    End If
                Else
                    Select Case m_shoUseDatabase
                        Case 1
                            If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                                Call GetConnectionDB1()
                            End If
                        Case 2
                            If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                                Call GetConnectionDB2()
                            End If
                        Case 3
                            If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                                Call GetConnectionDB3()
                            End If
                        Case 4
                            If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                                Call GetConnectionDB4()
                            End If
                        Case 5
                            If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                                Call GetConnectionDB5()
                            End If
                    End Select
                End If
                ' Third and last attempt. A failure here is shown to the user and is not retried.
                Try
                    Select Case UCase(m_strWhichRead)
                        Case UCase("1")
                            m_recSelect1.Clear()
                            m_daDataAdapter.Fill(m_recSelect1)
                        Case UCase("2")
                            m_recSelect2.Clear()
                            m_daDataAdapter.Fill(m_recSelect2)
                        Case UCase("D")
                            m_recSelectD.Clear()
                            m_daDataAdapter.Fill(m_recSelectD)
                        Case Else
                            m_recSelect.Clear()
                            m_daDataAdapter.Fill(m_recSelect)
                    End Select

                Catch ExceptDead As Exception
                    ' The message combines m_strErrorLine, the run time error number, the
                    ' exception's message, stack trace and source, and the SQL text, so the
                    ' failing statement can be identified from the dialog alone.
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ExceptDead.Message & "    " & ExceptDead.StackTrace & "    " & ExceptDead.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                End Try
            End Try
        End Try

        ' Resetting the index makes the next call fall back to p_shoDataBase unless its caller
        ' sets m_shoUseDatabase again. This reset also runs after the final failure message.
        m_shoUseDatabase = 0
        
        ' Clearing the selector means a later call that does not set m_strWhichRead fills
        ' m_recSelect.
        m_strWhichRead = ""
    End Sub
    ''' <summary>
    ''' Executes m_strSQL as a statement that returns no rows and stores the count from
    ''' ExecuteNonQuery in m_lngReturn. It follows the same connection choice and three-attempt
    ''' pattern as ReadData, but uses a command object for each connection instead of an adapter. It
    ''' leaves m_strWhichRead untouched.
    ''' </summary>
    Private Sub WriteData()
        If m_shoUseDatabase = 0 Then m_shoUseDatabase = p_shoDataBase
        
        ' With m_shoUseLO set to 1 for the chosen index, the statement goes through the shared
        ' m_command. Otherwise the index selects one of m_commandDB1 to m_commandDB5.
        If m_shoUseLO(m_shoUseDatabase) = 1 Then
            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                Call GetConnection()
            End If
            
            ' Only the command text is replaced. The command object is reused between calls, so
            ' any other settings made on it earlier stay in place.
            m_command.CommandText = m_strSQL
            
            Try
                ' m_lngReturn takes the value from whichever attempt succeeds. If every attempt
                ' fails, it is not assigned in this call and keeps its earlier value.
                m_lngReturn = m_command.ExecuteNonQuery()
            Catch Except As Exception
                ' Each failed attempt waits twice p_shoTimer milliseconds and reopens the
                ' connection only if it is Closed or Broken. It then runs the same command again.
                Thread.Sleep(p_shoTimer * 2)
                If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                    Call GetConnection()
                End If
                ' A statement that fails for a reason other than the connection, such as invalid
                ' SQL, fails the same way on every retry. It therefore reaches the message box
                ' after two pauses, which is two seconds in all when p_shoTimer is 500.
                Try
                    m_lngReturn = m_command.ExecuteNonQuery()
                Catch Excepty As Exception
                    Thread.Sleep(p_shoTimer * 2)
                    If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then
                        Call GetConnection()
                    End If
                    Try
                        m_lngReturn = m_command.ExecuteNonQuery()
                    Catch ExceptDead As Exception
                        ' After the last failure the error and the SQL text are shown.
                        MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ExceptDead.Message & "    " & ExceptDead.StackTrace & "    " & ExceptDead.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                        ' Returns at once from inside this branch, before the index reset at the
                        ' end of the method.
                        Exit Sub
                    End Try
                End Try
            End Try
        Else
            ' As in ReadData, OnlineSQL runs before the numbered connection is checked and before
            ' m_strSQL is copied into a command.
            Call OnlineSQL()
            ' Each numbered case repeats the same steps with its own connection, reconnect routine
            ' and command: reopen if Closed or Broken, set CommandText, then run it up to three
            ' times. An index outside 1 to 5 runs nothing and leaves m_lngReturn unchanged.
            Select Case m_shoUseDatabase
                Case 1
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        Call GetConnectionDB1()
                    End If
                    
                    ' The text is set once, after the reconnect check, and all three attempts
                    ' below reuse it.
                    m_commandDB1.CommandText = m_strSQL
                    
                    Try
                        m_lngReturn = m_commandDB1.ExecuteNonQuery()
                    Catch Except As Exception
                        ' Same pause and reconnect-if-needed step as on the m_command path, here
                        ' applied to m_ConnectionDB1 through GetConnectionDB1.
                        Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                            Call GetConnectionDB1()
                        End If
                        Try
                            m_lngReturn = m_commandDB1.ExecuteNonQuery()
                        Catch Excepty As Exception
                            Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                                Call GetConnectionDB1()
                            End If
                            Try
                                m_lngReturn = m_commandDB1.ExecuteNonQuery()
                            Catch ExceptDead As Exception
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ExceptDead.Message & "    " & ExceptDead.StackTrace & "    " & ExceptDead.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                Exit Sub
                            End Try
                        End Try
                    End Try
                ' Index 2 uses the same sequence as index 1, with m_ConnectionDB2,
                ' GetConnectionDB2 and m_commandDB2.
                Case 2
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                        Call GetConnectionDB2()
                    End If
                    
                    m_commandDB2.CommandText = m_strSQL
                    
                    Try
                        m_lngReturn = m_commandDB2.ExecuteNonQuery()
                    Catch Except As Exception
                        Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                            Call GetConnectionDB2()
                        End If
                        Try
                            m_lngReturn = m_commandDB2.ExecuteNonQuery()
                        Catch Excepty As Exception
                            Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                                Call GetConnectionDB2()
                            End If
                            Try
                                m_lngReturn = m_commandDB2.ExecuteNonQuery()
                            Catch ExceptDead As Exception
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ExceptDead.Message & "    " & ExceptDead.StackTrace & "    " & ExceptDead.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                Exit Sub
                            End Try
                        End Try
                    End Try
                ' Index 3 uses the same sequence with m_ConnectionDB3, GetConnectionDB3 and
                ' m_commandDB3.
                Case 3
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                        Call GetConnectionDB3()
                    End If
                    
                    m_commandDB3.CommandText = m_strSQL
                    
                    Try
                        m_lngReturn = m_commandDB3.ExecuteNonQuery()
                    Catch Except As Exception
                        Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                            Call GetConnectionDB3()
                        End If
                        Try
                            m_lngReturn = m_commandDB3.ExecuteNonQuery()
                        Catch Excepty As Exception
                            Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                                Call GetConnectionDB3()
                            End If
                            Try
                                m_lngReturn = m_commandDB3.ExecuteNonQuery()
                            Catch ExceptDead As Exception
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ExceptDead.Message & "    " & ExceptDead.StackTrace & "    " & ExceptDead.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                Exit Sub
                            End Try
                        End Try
                    End Try
                ' Index 4 uses the same sequence with m_ConnectionDB4, GetConnectionDB4 and
                ' m_commandDB4.
                Case 4
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                        Call GetConnectionDB4()
                    End If
                    
                    m_commandDB4.CommandText = m_strSQL
                    
                    Try
                        m_lngReturn = m_commandDB4.ExecuteNonQuery()
                    Catch Except As Exception
                        Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                            Call GetConnectionDB4()
                        End If
                        Try
                            m_lngReturn = m_commandDB4.ExecuteNonQuery()
                        Catch Excepty As Exception
                            Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                                Call GetConnectionDB4()
                            End If
                            Try
                                m_lngReturn = m_commandDB4.ExecuteNonQuery()
                            Catch ExceptDead As Exception
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ExceptDead.Message & "    " & ExceptDead.StackTrace & "    " & ExceptDead.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                Exit Sub
                            End Try
                        End Try
                    End Try
                ' Index 5 uses the same sequence with m_ConnectionDB5, GetConnectionDB5 and
                ' m_commandDB5.
                Case 5
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                        Call GetConnectionDB5()
                    End If
                    
                    m_commandDB5.CommandText = m_strSQL
                    
                    Try
                        m_lngReturn = m_commandDB5.ExecuteNonQuery()
                    Catch Except As Exception
                        Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                            Call GetConnectionDB5()
                        End If
                        Try
                            m_lngReturn = m_commandDB5.ExecuteNonQuery()
                        Catch Excepty As Exception
                            Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                                Call GetConnectionDB5()
                            End If
                            Try
                                m_lngReturn = m_commandDB5.ExecuteNonQuery()
                            Catch ExceptDead As Exception
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ExceptDead.Message & "    " & ExceptDead.StackTrace & "    " & ExceptDead.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                Exit Sub
                            End Try
                        End Try
                    End Try
            End Select
        End If
        
        ' Resetting to 0 sends the next call back to p_shoDataBase unless its caller chooses a
        ' database again.
        m_shoUseDatabase = 0
    End Sub
    
End Class
