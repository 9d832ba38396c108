' Sends one SQL statement to one of five database connections, chosen by m_shoWhichOnline, or
' hands the write to WriteMain when that value is 6. Targets 1 to 5 follow the same steps.
' OnlineSQL is called, the matching connection is reopened if it is Closed or Broken, and m_strSQL
' is loaded into that connection's command and run with ExecuteNonQuery. A failed run is retried
' up to two more times, each after a pause and another reconnect check. After a third failure the
' form can show the error and then closes itself.
Imports System.Data.OleDb
Imports System.Diagnostics.Debug

Partial Public Class frmSyncOther
    Inherits System.Windows.Forms.Form

    '*******************************************************************************************************************
    '*******************************************************************************************************************
    '*******************************************************************************************************************

    '*******************************************************************************************************************
    '*******************************************************************************************************************
    '*******************************************************************************************************************
    ' m_shoWhichOnline equals the system to write the record to
    Private Sub WriteSyncFrom()

        ' A flag value of 1 skips every target, including the WriteMain path for 6. Nothing is
        ' written, and m_lngReturn keeps whatever value it already held.
        If p_shoNoConnection = 1 Then
            Exit Sub
        End If

        ' m_shoUseDatabase is set before OnlineSQL or WriteMain runs, so any code that reads it
        ' during those calls sees the same system number as the write target.
        m_shoUseDatabase = m_shoWhichOnline

        ' Values other than 1 to 6 match no Case, and the method returns having done nothing
        ' beyond the assignment above.
        Select Case m_shoWhichOnline

            ' m_strSQL is read only after OnlineSQL returns, so whatever text OnlineSQL leaves in
            ' it is what runs against the first connection.
            Case 1
                ' Online Server Connection
                OnlineSQL()
                ' Reopen connection in case it timed out
                If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                    ' Only Closed and Broken trigger a reconnect. A connection in any other state
                    ' is used as it stands.
                    GetConnectionDB1()
                End If
                ' The command text is set once here and reused unchanged by both retries below, so
                ' every attempt re-runs exactly the same statement.
                m_commandDB1.CommandText = m_strSQL
                Try
                    ' When the flag is not 0, the attempt is skipped without raising an exception.
                    ' No retry follows, and m_lngReturn is left unchanged.
                    If p_shoNoConnection = 0 Then
                        ' m_lngReturn receives the row count that ExecuteNonQuery reports for this
                        ' statement.
                        m_lngReturn = m_commandDB1.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    ' Thread.Sleep takes milliseconds and blocks the calling thread. For example,
                    ' with p_shoTimer at 500 each retry waits 1000 ms, so a statement that fails
                    ' all three times sleeps about 2000 ms before the error path.
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    ' The reconnect check is repeated after the pause because the failed attempt
                    ' may have left the connection Closed or Broken.
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        GetConnectionDB1()
                    End If
                    ' This is the second attempt. Its exception is caught by the nested handler,
                    ' which makes three attempts in all.
                    Try
                        If p_shoNoConnection = 0 Then
                            m_lngReturn = m_commandDB1.ExecuteNonQuery()
                        End If
                    Catch ex1 As Exception
                        ' The same pause runs again before the third and last attempt, followed by
                        ' another reconnect check.
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                            GetConnectionDB1()
                        End If
                        ' This is the third attempt, and no further retry follows it.
                        Try
                            If p_shoNoConnection = 0 Then
                                m_lngReturn = m_commandDB1.ExecuteNonQuery()
                            End If
                        Catch ex2 As Exception
                            ' The message appears only when p_shoShowError is 1. It combines the
                            ' form name, m_strErrorLine, the target number, the exception message,
                            ' stack trace and source, and the failing SQL text.
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine &
                               "     m_shoWhichOnline = " & m_shoWhichOnline &
                               "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL &
                               "       Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                            End If
                            ' The form closes whether or not the message was shown. Execution then
                            ' leaves the Select and the method returns normally, so the caller
                            ' receives no exception.
                            Me.Close()
                        End Try
                    End Try
                End Try

            ' This runs the same sequence as target 1, using the second connection and command,
            ' with GetConnectionDB2 handling reconnects.
            Case 2
                ' Laptop Server Connection
                OnlineSQL()
                ' Reopen connection in case it timed out
                If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                    GetConnectionDB2()
                End If
                m_commandDB2.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then
                        m_lngReturn = m_commandDB2.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                        GetConnectionDB2()
                    End If
                    Try
                        If p_shoNoConnection = 0 Then
                            m_lngReturn = m_commandDB2.ExecuteNonQuery()
                        End If
                    Catch ex1 As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                            GetConnectionDB2()
                        End If
                        Try
                            If p_shoNoConnection = 0 Then
                                m_lngReturn = m_commandDB2.ExecuteNonQuery()
                            End If
                        Catch ex2 As Exception
                            If p_shoShowError = 1 Then
                                ' The message has the same layout as in target 1, so the reported
                                ' m_shoWhichOnline value is what tells the targets apart.
                                MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine &
                               "     m_shoWhichOnline = " & m_shoWhichOnline &
                               "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL &
                               "       Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                            End If
                            Me.Close()
                        End Try
                    End Try
                End Try

            ' This runs the same sequence on the third connection, with GetConnectionDB3 reopening
            ' it when it is Closed or Broken.
            Case 3
                ' Office Server Connection
                OnlineSQL()
                ' Reopen connection in case it timed out
                If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                    GetConnectionDB3()
                End If
                m_commandDB3.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then
                        m_lngReturn = m_commandDB3.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                        GetConnectionDB3()
                    End If
                    Try
                        If p_shoNoConnection = 0 Then
                            m_lngReturn = m_commandDB3.ExecuteNonQuery()
                        End If
                    Catch ex1 As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                            GetConnectionDB3()
                        End If
                        Try
                            If p_shoNoConnection = 0 Then
                                m_lngReturn = m_commandDB3.ExecuteNonQuery()
                            End If
                        Catch ex2 As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine &
                               "     m_shoWhichOnline = " & m_shoWhichOnline &
                               "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL &
                               "       Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                            End If
                            Me.Close()
                        End Try
                    End Try
                End Try

            ' This runs the same sequence on the fourth connection, through m_commandDB4 and
            ' GetConnectionDB4.
            Case 4
                ' Alternate Server Connection
                OnlineSQL()
                ' Reopen connection in case it timed out
                If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                    GetConnectionDB4()
                End If
                m_commandDB4.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then
                        m_lngReturn = m_commandDB4.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                        GetConnectionDB4()
                    End If
                    Try
                        If p_shoNoConnection = 0 Then
                            m_lngReturn = m_commandDB4.ExecuteNonQuery()
                        End If
                    Catch ex1 As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                            GetConnectionDB4()
                        End If
                        Try
                            If p_shoNoConnection = 0 Then
                                m_lngReturn = m_commandDB4.ExecuteNonQuery()
                            End If
                        Catch ex2 As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine &
                               "     m_shoWhichOnline = " & m_shoWhichOnline &
                               "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL &
                               "       Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                            End If
                            Me.Close()
                        End Try
                    End Try
                End Try

            ' This runs the same sequence on the fifth connection, through m_commandDB5 and
            ' GetConnectionDB5. The retries and the final close behave as in target 1.
            Case 5
                ' Test Server Connection
                OnlineSQL()
                ' Reopen connection in case it timed out
                If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                    GetConnectionDB5()
                End If
                m_commandDB5.CommandText = m_strSQL
                Try
                    If p_shoNoConnection = 0 Then
                        m_lngReturn = m_commandDB5.ExecuteNonQuery()
                    End If
                Catch ex As Exception
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                        GetConnectionDB5()
                    End If
                    Try
                        If p_shoNoConnection = 0 Then
                            m_lngReturn = m_commandDB5.ExecuteNonQuery()
                        End If
                    Catch ex1 As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                            GetConnectionDB5()
                        End If
                        Try
                            If p_shoNoConnection = 0 Then
                                m_lngReturn = m_commandDB5.ExecuteNonQuery()
                            End If
                        Catch ex2 As Exception
                            If p_shoShowError = 1 Then
                                MsgBox("DranoRen - " & Me.Name & " - Error Line Number: " & m_strErrorLine &
                               "     m_shoWhichOnline = " & m_shoWhichOnline &
                               "      Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbCrLf & "    m_strSQL = " & m_strSQL &
                               "       Please contact support at support@helpdesk.example.", MsgBoxStyle.Critical)
                            End If
                            ' As with the other targets, closing here is the last step for a
                            ' statement that failed three times.
                            Me.Close()
                        End Try
                    End Try
                End Try

            ' None of the OnlineSQL, reconnect or retry steps above run for this target. Only the
            ' flag check at the top of the method applies before the write is left entirely to
            ' WriteMain.
            Case 6
                'Write to MAIN Database
                WriteMain()

        End Select

    End Sub

End Class
