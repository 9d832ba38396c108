Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class FrmDebtor
    Inherits Form

#Region "Variables"

#End Region

    ''' <summary>
    ''' Fills the target chosen by m_strWhichRead with the result of m_strSQL over the W connection.
    ''' The first Select Case clears that target, so a caller sees only the rows of this query, or
    ''' an empty target if every attempt fails.
    ''' </summary>
    Private Sub ReadDataW()
        ' UCase is applied to both sides, so the match ignores case: "garn" becomes "GARN" and
        ' matches the Garn case. An empty string or any unlisted value falls to Case Else and uses
        ' m_recSelect.
        Select Case UCase(m_strWhichRead)
            Case UCase("1")
                m_recSelect1.Clear()
            Case UCase("2")
                m_recSelect2.Clear()
            Case UCase("3")
                m_recSelect3.Clear()
            Case UCase("Garn")
                m_recSelectGarn.Clear()
            Case UCase("M")
                m_recSelectM.Clear()
            Case UCase("Z")
                m_recSelectZ.Clear()
            Case Else
                m_recSelect.Clear()
        End Select
        'Open ADO.NET Connection.
        If (m_ConnectionW.State = ConnectionState.Closed) Or (m_ConnectionW.State = ConnectionState.Broken) Then
            ' Only the Closed and Broken states trigger a reconnect; a connection that is already
            ' Open, or in any other state, is used as it is.
            GetConnectionW()
        End If
        'Link To Database and fill DataTable.
        m_daDataAdapterW = New OleDbDataAdapter(m_strSQL, m_ConnectionW)
        ' Each attempt fills the table chosen by m_strWhichRead, which was cleared above before
        ' the first attempt and is cleared again before each retry.
        Try
            ' Fill adds rows to whatever the target already holds, which is why the target is
            ' cleared before every attempt. Without the Clear, a retry after a partial fill could
            ' duplicate rows. The adapter is built once per call from the current m_strSQL and
            ' m_ConnectionW, and both retries reuse that same adapter object.
            Select Case UCase(m_strWhichRead)
                Case UCase("1")
                    m_daDataAdapterW.Fill(m_recSelect1)
                Case UCase("2")
                    m_daDataAdapterW.Fill(m_recSelect2)
                Case UCase("3")
                    m_daDataAdapterW.Fill(m_recSelect3)
                Case UCase("Garn")
                    m_daDataAdapterW.Fill(m_recSelectGarn)
                Case UCase("M")
                    m_daDataAdapterW.Fill(m_recSelectM)
                Case UCase("Z")
                    m_daDataAdapterW.Fill(m_recSelectZ)
                Case Else
                    m_daDataAdapterW.Fill(m_recSelect)
            End Select
        Catch ex As Exception
            ' Thread.Sleep takes milliseconds and blocks the calling thread. With p_shoTimer =
            ' 500, each pause is 1000 ms, so a read that fails all three times waits 2000 ms
            ' before the message appears.
            Threading.Thread.Sleep(p_shoTimer * 2)

            'Open ADO.NET Connection.
            If (m_ConnectionW.State = ConnectionState.Closed) Or (m_ConnectionW.State = ConnectionState.Broken) Then
                ' This reconnect check helps only when the failure left the connection Closed or
                ' Broken. Any other failure, such as bad SQL, just reruns the same query after the
                ' pause.
                GetConnectionW()
            End If
            ' Second of three attempts; it is reached only if the first Fill raised an exception.
            Try
                Select Case UCase(m_strWhichRead)
                    Case UCase("1")
                        m_recSelect1.Clear()
                        m_daDataAdapterW.Fill(m_recSelect1)
                    Case UCase("2")
                        m_recSelect2.Clear()
                        m_daDataAdapterW.Fill(m_recSelect2)
                    Case UCase("3")
                        m_recSelect3.Clear()
                        m_daDataAdapterW.Fill(m_recSelect3)
                    Case UCase("Garn")
                        m_recSelectGarn.Clear()
                        m_daDataAdapterW.Fill(m_recSelectGarn)
                    Case UCase("M")
                        m_recSelectM.Clear()
                        m_daDataAdapterW.Fill(m_recSelectM)
                    Case UCase("Z")
                        m_recSelectZ.Clear()
                        m_daDataAdapterW.Fill(m_recSelectZ)
                    Case Else
                        m_recSelect.Clear()
                        m_daDataAdapterW.Fill(m_recSelect)
                End Select
            Catch ex1 As Exception
                ' Same pause as before the second attempt, again blocking the calling thread.
                Threading.Thread.Sleep(p_shoTimer * 2)

                'Open ADO.NET Connection.
                If (m_ConnectionW.State = ConnectionState.Closed) Or (m_ConnectionW.State = ConnectionState.Broken) Then
                    GetConnectionW()
                End If
                ' Third and last attempt. Its failure is reported rather than retried.
                Try
                    Select Case UCase(m_strWhichRead)
                        Case UCase("1")
                            m_recSelect1.Clear()
                            m_daDataAdapterW.Fill(m_recSelect1)
                        Case UCase("2")
                            m_recSelect2.Clear()
                            m_daDataAdapterW.Fill(m_recSelect2)
                        Case UCase("3")
                            m_recSelect3.Clear()
                            m_daDataAdapterW.Fill(m_recSelect3)
                        Case UCase("Garn")
                            m_recSelectGarn.Clear()
                            m_daDataAdapterW.Fill(m_recSelectGarn)
                        Case UCase("M")
                            m_recSelectM.Clear()
                            m_daDataAdapterW.Fill(m_recSelectM)
                        Case UCase("Z")
                            m_recSelectZ.Clear()
                            m_daDataAdapterW.Fill(m_recSelectZ)
                        Case Else
                            m_recSelect.Clear()
                            m_daDataAdapterW.Fill(m_recSelect)
                    End Select
                Catch ex2 As Exception
                    ' The failure ends here: no exception leaves ReadDataW, and the target stays
                    ' as the last attempt left it after its Clear. m_strErrorLine is only read
                    ' here, so the caller must set it beforehand for the message to identify the
                    ' call site. The full SQL text is shown to the user.
                    MsgBox("DraraFen - " & Me.Name & " - " _
                     & "Error Line Number: " & m_strErrorLine _
                     & "     Run Time Error Number: " & Trim(Str(Err.Number)) _
                     & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " _
                    & vbCrLf & "    m_strSQL = " & m_strSQL _
                     & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                End Try
            End Try
        End Try
        ' Runs after success and after the reported failure alike. Any later call that does not
        ' set m_strWhichRead again fills m_recSelect through Case Else.
        m_strWhichRead = ""
    End Sub

    ''' <summary>
    ''' Runs m_strSQL as a non-query and stores the affected-row count in m_lngReturn. The database
    ''' is chosen by m_shoUseDatabase, and the connection path is chosen by m_shoUseLO for that
    ''' database. If every attempt fails, m_lngReturn keeps the value from the last successful
    ''' write, because it is never cleared here.
    ''' </summary>
    Private Sub WriteData()

        ' Zero means no database was picked for this call, so the default p_shoDataBase is used.
        ' Example: with m_shoUseDatabase = 0 and p_shoDataBase = 2, database 2 is used.
        If m_shoUseDatabase = 0 Then
            m_shoUseDatabase = p_shoDataBase
        End If

        ' m_shoUseDatabase indexes m_shoUseLO outside any Try, so an index beyond the array's
        ' bounds raises out of WriteData. A value of 1 selects the m_Connection and m_command
        ' path; any other value takes the numbered-database path.
        If m_shoUseLO(m_shoUseDatabase) = 1 Then
            'Open ADO.NET Connection.
            If (m_Connection.State = ConnectionState.Closed) Or (m_Connection.State = ConnectionState.Broken) Then
                ' Reconnects only from the Closed or Broken state. m_command is reused, so its
                ' CommandText is replaced on every call.
                GetConnection()
            End If

            'Write or Delete Record. 
            m_command.CommandText = m_strSQL
            ' For INSERT, UPDATE and DELETE statements, ExecuteNonQuery returns the number of rows
            ' affected. For other statement types it returns -1, which callers see in m_lngReturn.
            Try
                m_lngReturn = m_command.ExecuteNonQuery
            Catch ex As Exception
                ' The retry waits twice RecoveryModule.p_shoTimer milliseconds; with a value of
                ' 250 that is a 500 ms pause.
                Threading.Thread.Sleep(RecoveryModule.p_shoTimer * 2)

                'Open ADO.NET Connection.
                If (m_Connection.State = ConnectionState.Closed) Or (m_Connection.State = ConnectionState.Broken) Then
                    GetConnection()
                End If
                'Write or Delete Record. 
                Try
                    ' Second attempt with the same CommandText. A statement that failed partway is
                    ' sent again unchanged.
                    m_lngReturn = m_command.ExecuteNonQuery
                Catch ex1 As Exception
                    Threading.Thread.Sleep(RecoveryModule.p_shoTimer * 2)

                    'Open ADO.NET Connection.
                    If (m_Connection.State = ConnectionState.Closed) Or (m_Connection.State = ConnectionState.Broken) Then
                        GetConnection()
                    End If
                    'Write or Delete Record.
                    Try
                        ' Third and last attempt on this path.
                        m_lngReturn = m_command.ExecuteNonQuery
                    Catch ex2 As Exception
                        ' Reports the failure instead of rethrowing, and includes m_strErrorLine
                        ' as the caller left it.
                        MsgBox("DraraFen - " & Me.Name & " - " _
                 & "Error Line Number: " & m_strErrorLine _
                 & "     Run Time Error Number: " & Trim(Str(Err.Number)) _
                 & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " _
                & vbCrLf & "    m_strSQL = " & m_strSQL _
                 & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                        ' Leaving here skips the reset at the end of the method, so the current
                        ' m_shoUseDatabase carries into the next WriteData call.
                        Exit Sub
                    End Try
                End Try
            End Try
        Else
            ' OnlineSQL runs before m_strSQL is copied into any numbered command. Whatever
            ' m_strSQL holds after OnlineSQL returns is the text that is executed.
            OnlineSQL()
            ' Only values 1 to 5 run anything. Any other value executes no statement, leaves
            ' m_lngReturn unchanged and shows no message.
            Select Case m_shoUseDatabase
                Case 1
                    'Open ADO.NET Connection.
                    If (m_ConnectionDB1.State = ConnectionState.Closed) Or (m_ConnectionDB1.State = ConnectionState.Broken) Then
                        ' Database 1 path: it uses its own connection and command, so work on
                        ' database 1 does not touch m_Connection.
                        GetConnectionDB1()
                    End If

                    'Write or Delete Record. 
                    m_commandDB1.CommandText = m_strSQL
                    Try
                        ' Up to three attempts on m_commandDB1, with a pause and a
                        ' Closed-or-Broken reconnect check before each retry.
                        m_lngReturn = m_commandDB1.ExecuteNonQuery
                    Catch ex As Exception
                        ' Pause of twice RecoveryModule.p_shoTimer milliseconds before the second
                        ' attempt.
                        Threading.Thread.Sleep(RecoveryModule.p_shoTimer * 2)

                        'Open ADO.NET Connection.
                        If (m_ConnectionDB1.State = ConnectionState.Closed) _
                                Or (m_ConnectionDB1.State = ConnectionState.Broken) Then
                            GetConnectionDB1()
                        End If
                        'Write or Delete Record. 
                        Try
                            m_lngReturn = m_commandDB1.ExecuteNonQuery
                        Catch ex1 As Exception
                            Threading.Thread.Sleep(RecoveryModule.p_shoTimer * 2)


                            'Open ADO.NET Connection.
                            If (m_ConnectionDB1.State = ConnectionState.Closed) _
                                    Or (m_ConnectionDB1.State = ConnectionState.Broken) Then
                                GetConnectionDB1()
                            End If
                            'Write or Delete Record.
                            Try
                                ' Third and last attempt against database 1.
                                m_lngReturn = m_commandDB1.ExecuteNonQuery
                            Catch ex2 As Exception
                                MsgBox("DraraFen - " & Me.Name & " - " _
                         & "Error Line Number: " & m_strErrorLine _
                         & "     Run Time Error Number: " & Trim(Str(Err.Number)) _
                         & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " _
                        & vbCrLf & "    m_strSQL = " & m_strSQL _
                         & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                ' Skips the reset of m_shoUseDatabase, as on the other failure
                                ' paths of this method.
                                Exit Sub
                            End Try
                        End Try
                    End Try
                ' Database 2 path: the same three-attempt pattern as case 1, using m_ConnectionDB2
                ' and m_commandDB2.
                Case 2
                    'Open ADO.NET Connection.
                    If (m_ConnectionDB2.State = ConnectionState.Closed) Or (m_ConnectionDB2.State = ConnectionState.Broken) Then
                        GetConnectionDB2()
                    End If

                    'Write or Delete Record. 
                    m_commandDB2.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB2.ExecuteNonQuery
                    Catch ex As Exception
                        Threading.Thread.Sleep(RecoveryModule.p_shoTimer * 2)

                        'Open ADO.NET Connection.
                        If (m_ConnectionDB2.State = ConnectionState.Closed) _
                                Or (m_ConnectionDB2.State = ConnectionState.Broken) Then
                            GetConnectionDB2()
                        End If
                        'Write or Delete Record. 
                        Try
                            m_lngReturn = m_commandDB2.ExecuteNonQuery
                        Catch ex1 As Exception
                            Threading.Thread.Sleep(RecoveryModule.p_shoTimer * 2)

                            'Open ADO.NET Connection.
                            If (m_ConnectionDB2.State = ConnectionState.Closed) _
                                    Or (m_ConnectionDB2.State = ConnectionState.Broken) Then
                                GetConnectionDB2()
                            End If
                            'Write or Delete Record.
                            Try
                                ' Last attempt for database 2; on failure it reports and leaves
                                ' the method.
                                m_lngReturn = m_commandDB2.ExecuteNonQuery
                            Catch ex2 As Exception
                                MsgBox("DraraFen - " & Me.Name & " - " _
                         & "Error Line Number: " & m_strErrorLine _
                         & "     Run Time Error Number: " & Trim(Str(Err.Number)) _
                         & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " _
                        & vbCrLf & "    m_strSQL = " & m_strSQL _
                         & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                Exit Sub
                            End Try
                        End Try
                    End Try
                ' Database 3 path: the same pattern, using m_ConnectionDB3 and m_commandDB3.
                Case 3
                    'Open ADO.NET Connection.
                    If (m_ConnectionDB3.State = ConnectionState.Closed) Or (m_ConnectionDB3.State = ConnectionState.Broken) Then
                        GetConnectionDB3()
                    End If

                    'Write or Delete Record. 
                    m_commandDB3.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB3.ExecuteNonQuery
                    Catch ex As Exception
                        Threading.Thread.Sleep(RecoveryModule.p_shoTimer * 2)

                        'Open ADO.NET Connection.
                        If (m_ConnectionDB3.State = ConnectionState.Closed) _
                                Or (m_ConnectionDB3.State = ConnectionState.Broken) Then
                            GetConnectionDB3()
                        End If
                        'Write or Delete Record. 
                        Try
                            m_lngReturn = m_commandDB3.ExecuteNonQuery
                        Catch ex1 As Exception
                            Threading.Thread.Sleep(RecoveryModule.p_shoTimer * 2)

                            'Open ADO.NET Connection.
                            If (m_ConnectionDB3.State = ConnectionState.Closed) _
                                    Or (m_ConnectionDB3.State = ConnectionState.Broken) Then
                                GetConnectionDB3()
                            End If
                            'Write or Delete Record.
                            Try
                                ' Last attempt for database 3.
                                m_lngReturn = m_commandDB3.ExecuteNonQuery
                            Catch ex2 As Exception
                                MsgBox("DraraFen - " & Me.Name & " - " _
                         & "Error Line Number: " & m_strErrorLine _
                         & "     Run Time Error Number: " & Trim(Str(Err.Number)) _
                         & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " _
                        & vbCrLf & "    m_strSQL = " & m_strSQL _
                         & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                Exit Sub
                            End Try
                        End Try
                    End Try
                ' Database 4 path: the same pattern, using m_ConnectionDB4 and m_commandDB4.
                Case 4
                    'Open ADO.NET Connection.
                    If (m_ConnectionDB4.State = ConnectionState.Closed) Or (m_ConnectionDB4.State = ConnectionState.Broken) Then
                        GetConnectionDB4()
                    End If

                    'Write or Delete Record. 
                    m_commandDB4.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB4.ExecuteNonQuery
                    Catch ex As Exception
                        Threading.Thread.Sleep(RecoveryModule.p_shoTimer * 2)

                        'Open ADO.NET Connection.
                        If (m_ConnectionDB4.State = ConnectionState.Closed) _
                                Or (m_ConnectionDB4.State = ConnectionState.Broken) Then
                            GetConnectionDB4()
                        End If
                        'Write or Delete Record. 
                        Try
                            m_lngReturn = m_commandDB4.ExecuteNonQuery
                        Catch ex1 As Exception
                            Threading.Thread.Sleep(RecoveryModule.p_shoTimer * 2)

                            'Open ADO.NET Connection.
                            If (m_ConnectionDB4.State = ConnectionState.Closed) _
                                    Or (m_ConnectionDB4.State = ConnectionState.Broken) Then
                                GetConnectionDB4()
                            End If
                            'Write or Delete Record.
                            Try
                                ' Last attempt for database 4.
                                m_lngReturn = m_commandDB4.ExecuteNonQuery
                            Catch ex2 As Exception
                                MsgBox("DraraFen - " & Me.Name & " - " _
                         & "Error Line Number: " & m_strErrorLine _
                         & "     Run Time Error Number: " & Trim(Str(Err.Number)) _
                         & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " _
                        & vbCrLf & "    m_strSQL = " & m_strSQL _
                         & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                Exit Sub
                            End Try
                        End Try
                    End Try
                ' Database 5 path: the same pattern, using m_ConnectionDB5 and m_commandDB5.
                Case 5
                    'Open ADO.NET Connection.
                    If (m_ConnectionDB5.State = ConnectionState.Closed) Or (m_ConnectionDB5.State = ConnectionState.Broken) Then
                        GetConnectionDB5()
                    End If

                    'Write or Delete Record. 
                    m_commandDB5.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB5.ExecuteNonQuery
                    Catch ex As Exception
                        Threading.Thread.Sleep(RecoveryModule.p_shoTimer * 2)

                        'Open ADO.NET Connection.
                        If (m_ConnectionDB5.State = ConnectionState.Closed) _
                                Or (m_ConnectionDB5.State = ConnectionState.Broken) Then
                            GetConnectionDB5()
                        End If
                        'Write or Delete Record. 
                        Try
                            m_lngReturn = m_commandDB5.ExecuteNonQuery
                        Catch ex1 As Exception
                            Threading.Thread.Sleep(RecoveryModule.p_shoTimer * 2)

                            'Open ADO.NET Connection.
                            If (m_ConnectionDB5.State = ConnectionState.Closed) _
                                    Or (m_ConnectionDB5.State = ConnectionState.Broken) Then
                                GetConnectionDB5()
                            End If
                            'Write or Delete Record.
                            Try
                                ' Last attempt for database 5.
                                m_lngReturn = m_commandDB5.ExecuteNonQuery
                            Catch ex2 As Exception
                                MsgBox("DraraFen - " & Me.Name & " - " _
                         & "Error Line Number: " & m_strErrorLine _
                         & "     Run Time Error Number: " & Trim(Str(Err.Number)) _
                         & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " _
                        & vbCrLf & "    m_strSQL = " & m_strSQL _
                         & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                Exit Sub
                            End Try
                        End Try
                    End Try
            End Select
        End If
        ' Reached after a successful write or an unmatched database number. Clearing to 0 makes
        ' the next call fall back to p_shoDataBase unless the caller picks a database again.
        m_shoUseDatabase = 0
    End Sub

    ''' <summary>
    ''' Runs m_strSQL as a non-query on the M connection with the same three-attempt recovery. There
    ''' is no database selector to reset, so only m_strSQL, and m_strErrorLine for messages, must be
    ''' set before the call.
    ''' </summary>
    Private Sub WriteDataM()

        'Open ADO.NET Connection.
        If (m_ConnectionM.State = ConnectionState.Closed) Or (m_ConnectionM.State = ConnectionState.Broken) Then
            GetConnectionM()
        End If

        'Write or Delete Record. 
        m_commandM.CommandText = m_strSQL
        Try
            ' The affected-row count goes to the same m_lngReturn that WriteData and WriteDataW
            ' use, so it must be read before the next write.
            m_lngReturn = m_commandM.ExecuteNonQuery
        Catch ex As Exception
            ' Pause of twice RecoveryModule.p_shoTimer milliseconds, then a reconnect only if the
            ' connection is Closed or Broken.
            Threading.Thread.Sleep(RecoveryModule.p_shoTimer * 2)

            'Open ADO.NET Connection.
            If (m_ConnectionM.State = ConnectionState.Closed) Or (m_ConnectionM.State = ConnectionState.Broken) Then
                GetConnectionM()
            End If
            'Write or Delete Record. 
            Try
                m_lngReturn = m_commandM.ExecuteNonQuery
            Catch ex1 As Exception
                Threading.Thread.Sleep(RecoveryModule.p_shoTimer * 2)

                'Open ADO.NET Connection.
                If (m_ConnectionM.State = ConnectionState.Closed) Or (m_ConnectionM.State = ConnectionState.Broken) Then
                    GetConnectionM()
                End If
                'Write or Delete Record.
                Try
                    m_lngReturn = m_commandM.ExecuteNonQuery
                Catch ex2 As Exception
                    MsgBox("DraraFen - " & Me.Name & " - " _
                 & "Error Line Number: " & m_strErrorLine _
                 & "     Run Time Error Number: " & Trim(Str(Err.Number)) _
                 & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " _
                & vbCrLf & "    m_strSQL = " & m_strSQL _
                 & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                    ' After the third failure, m_lngReturn still holds the previous write's count.
                    Exit Sub
                End Try
            End Try
        End Try
    End Sub

    ''' <summary>
    ''' Runs m_strSQL as a non-query on the W connection, which ReadDataW also uses for reads. It
    ''' follows the same three-attempt pattern and reports failure the same way.
    ''' </summary>
    Private Sub WriteDataW()

        'Open ADO.NET Connection.
        If (m_ConnectionW.State = ConnectionState.Closed) Or (m_ConnectionW.State = ConnectionState.Broken) Then
            GetConnectionW()
        End If

        'Write or Delete Record. 
        m_commandW.CommandText = m_strSQL
        Try
            ' A successful call stores the row count in the shared m_lngReturn.
            m_lngReturn = m_commandW.ExecuteNonQuery
        Catch ex As Exception
            ' Each retry blocks the calling thread for twice RecoveryModule.p_shoTimer
            ' milliseconds.
            Threading.Thread.Sleep(RecoveryModule.p_shoTimer * 2)

            'Open ADO.NET Connection.
            If (m_ConnectionW.State = ConnectionState.Closed) Or (m_ConnectionW.State = ConnectionState.Broken) Then
                GetConnectionW()
            End If
            'Write or Delete Record. 
            Try
                m_lngReturn = m_commandW.ExecuteNonQuery
            Catch ex1 As Exception
                Threading.Thread.Sleep(RecoveryModule.p_shoTimer * 2)

                'Open ADO.NET Connection.
                If (m_ConnectionW.State = ConnectionState.Closed) Or (m_ConnectionW.State = ConnectionState.Broken) Then
                    GetConnectionW()
                End If
                'Write or Delete Record.
                Try
                    m_lngReturn = m_commandW.ExecuteNonQuery
                Catch ex2 As Exception
                    MsgBox("DraraFen - " & Me.Name & " - " _
                 & "Error Line Number: " & m_strErrorLine _
                 & "     Run Time Error Number: " & Trim(Str(Err.Number)) _
                 & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " _
                & vbCrLf & "    m_strSQL = " & m_strSQL _
                 & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                    ' Giving up returns to the caller without an exception, so the caller cannot
                    ' tell success from failure except through m_lngReturn or the message shown.
                    Exit Sub
                End Try
            End Try
        End Try

    End Sub

End Class
