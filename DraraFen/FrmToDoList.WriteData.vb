' Runs one non-query statement from m_strSQL and keeps the count that ExecuteNonQuery returns in
' m_lngReturn. WriteData picks a route from m_shoUseDatabase, or p_shoDataBase when that is 0. If
' m_shoUseLO marks that number with 1, it uses the shared m_Connection and m_command. Otherwise it
' calls OnlineSQL and uses one of five numbered connection and command pairs. WriteDataW and
' WriteDataM skip that choice and use their own fixed pair. Every route makes up to three attempts
' and then shows a critical message box instead of throwing. Callers must set m_strSQL before any
' of these calls.
Imports System.Data.OleDb

Partial Public Class FrmToDoList
    Inherits Form


    ''' <summary>
    ''' Runs m_strSQL against one database, chosen by m_shoUseDatabase or else p_shoDataBase. It
    ''' tries up to three times, pausing between attempts and reopening the connection if it is
    ''' closed or broken. After the third failure it shows a critical message, resets the target
    ''' and returns.
    ''' </summary>
    Private Sub WriteData()
        '*********************************************************
        'Parameters: None

        'Returns:  None
        '*********************************************************

        If m_shoUseDatabase = Nothing Then m_shoUseDatabase = p_shoDataBase
        ' The array must reach index m_shoUseDatabase, or this line throws before any write is
        ' attempted.
        If m_shoUseLO(m_shoUseDatabase) = 1 Then
            ' Only Closed and Broken trigger a reconnect. A connection in any other state is used
            ' as it is.
            If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()
            ' This branch does not call OnlineSQL, so the statement runs as the caller left it in
            ' m_strSQL. The numbered connections below run whatever m_strSQL holds after
            ' OnlineSQL.
            m_command.CommandText = m_strSQL
            ' First of three attempts. If it succeeds, all the Catch blocks are skipped and
            ' control goes straight to the reset at the end of the method.
            Try
                ' ExecuteNonQuery returns the rows affected by INSERT, UPDATE or DELETE, and -1
                ' for other statements. If all three attempts fail, m_lngReturn is never assigned
                ' and still holds the value from the last successful write, so that value alone
                ' does not show whether this call worked.
                m_lngReturn = m_command.ExecuteNonQuery()
            Catch ex As Exception
                ' The pause is p_shoTimer * 2 milliseconds, so a p_shoTimer of 500 gives 1000 ms.
                ' It blocks the calling thread for that time.
                Threading.Thread.Sleep(p_shoTimer * 2)
                ' The same command object and text are run again. CommandText is not reassigned
                ' between attempts.
                If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()
                ' Second attempt, reached only after the first one threw. It runs on the same
                ' connection object, reopened only if the check above found it Closed or Broken.
                Try
                    m_lngReturn = m_command.ExecuteNonQuery()
                Catch ex1 As Exception
                    ' Second pause. Three failures cost two pauses in total, so a p_shoTimer of
                    ' 500 adds 2000 ms on top of the time the failed executions took.
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_Connection.State = ConnectionState.Closed Or m_Connection.State = ConnectionState.Broken Then GetConnection()
                    Try
                        ' Third and last attempt. Only its exception reaches the user, and the two
                        ' earlier exceptions are dropped unseen.
                        m_lngReturn = m_command.ExecuteNonQuery()
                    Catch ex2 As Exception
                        ' The message includes the full SQL text and stack trace so the user can
                        ' pass them to support.
                        MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbNewLine & _
                               "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                        ' Exit Sub below skips the reset at the end of the method, so the target
                        ' is cleared here as well. Without this, the next call would go back to
                        ' the database that just failed instead of to p_shoDataBase.
                        m_shoUseDatabase = Nothing
                        ' Returning here leaves m_lngReturn unchanged and gives the caller no
                        ' exception or error value. The only sign of the failure is the message
                        ' the user saw.
                        Exit Sub
                    End Try
                End Try
            End Try
        Else
            ' Called before CommandText is assigned from m_strSQL, so the online commands receive
            ' m_strSQL as it stands after this call.
            OnlineSQL()
            ' Only 1 to 5 match a case. Any other number runs no command, but the method still
            ' reaches the reset below.
            Select Case m_shoUseDatabase
                ' Each numbered case repeats the same steps with its own connection and command
                ' pair, so any change to the retry or message logic must be made in all five.
                ' Example: m_shoUseDatabase 0, p_shoDataBase 3 and m_shoUseLO(3) = 0 lead to the
                ' Else branch, then Case 3 and m_commandDB3.
                Case 1
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
                    ' Text is assigned once, after OnlineSQL has run, so all three attempts on
                    ' this pair execute the same statement.
                    m_commandDB1.CommandText = m_strSQL
                    Try
                        ' A success here jumps past the nested Catch blocks to the end of the
                        ' Select and then to the final reset.
                        m_lngReturn = m_commandDB1.ExecuteNonQuery()
                    Catch ex As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
                        Try
                            m_lngReturn = m_commandDB1.ExecuteNonQuery()
                        Catch ex1 As Exception
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then GetConnectionDB1()
                            Try
                                m_lngReturn = m_commandDB1.ExecuteNonQuery()
                            Catch ex2 As Exception
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbNewLine & _
                                       "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                ' Same early reset as in the shared-connection branch, needed
                                ' because Exit Sub bypasses the final line.
                                m_shoUseDatabase = Nothing
                                Exit Sub
                            End Try
                        End Try
                    End Try
                ' Same steps as Case 1, using the second connection and command pair.
                Case 2
                    If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
                    m_commandDB2.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB2.ExecuteNonQuery()
                    Catch ex As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
                        Try
                            m_lngReturn = m_commandDB2.ExecuteNonQuery()
                        Catch ex1 As Exception
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then GetConnectionDB2()
                            Try
                                m_lngReturn = m_commandDB2.ExecuteNonQuery()
                            Catch ex2 As Exception
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbNewLine & _
                                       "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                m_shoUseDatabase = Nothing
                                Exit Sub
                            End Try
                        End Try
                    End Try
                ' Same steps as Case 1, using the third pair.
                Case 3
                    If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
                    m_commandDB3.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB3.ExecuteNonQuery()
                    Catch ex As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
                        Try
                            m_lngReturn = m_commandDB3.ExecuteNonQuery()
                        Catch ex1 As Exception
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then GetConnectionDB3()
                            Try
                                m_lngReturn = m_commandDB3.ExecuteNonQuery()
                            Catch ex2 As Exception
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbNewLine & _
                                       "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                m_shoUseDatabase = Nothing
                                Exit Sub
                            End Try
                        End Try
                    End Try
                ' Same steps as Case 1, using the fourth pair.
                Case 4
                    If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
                    m_commandDB4.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB4.ExecuteNonQuery()
                    Catch ex As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
                        Try
                            m_lngReturn = m_commandDB4.ExecuteNonQuery()
                        Catch ex1 As Exception
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then GetConnectionDB4()
                            Try
                                m_lngReturn = m_commandDB4.ExecuteNonQuery()
                            Catch ex2 As Exception
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbNewLine & _
                                       "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                m_shoUseDatabase = Nothing
                                Exit Sub
                            End Try
                        End Try
                    End Try
                ' Same steps as Case 1, using the fifth pair. Numbers above 5 match no case and
                ' run nothing.
                Case 5
                    If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
                    m_commandDB5.CommandText = m_strSQL
                    Try
                        m_lngReturn = m_commandDB5.ExecuteNonQuery()
                    Catch ex As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
                        Try
                            m_lngReturn = m_commandDB5.ExecuteNonQuery()
                        Catch ex1 As Exception
                            Threading.Thread.Sleep(p_shoTimer * 2)
                            If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then GetConnectionDB5()
                            Try
                                m_lngReturn = m_commandDB5.ExecuteNonQuery()
                            Catch ex2 As Exception
                                MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbNewLine & _
                                       "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                                m_shoUseDatabase = Nothing
                                Exit Sub
                            End Try
                        End Try
                    End Try
            End Select
        End If
        ' Clearing the target to 0 makes the next call use p_shoDataBase unless a caller sets a
        ' target again first.
        m_shoUseDatabase = Nothing
    End Sub

    ''' <summary>
    ''' Runs m_strSQL on the W connection with the same three-attempt pattern. It does not look at
    ''' m_shoUseDatabase. After the third failure it shows the message and falls through to the end.
    ''' </summary>
    Private Sub WriteDataW()
        '*********************************************************
        'Parameters: None

        'Returns:  None
        '*********************************************************


        If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
        ' WriteDataW does not call OnlineSQL and does not read or reset m_shoUseDatabase. A target
        ' set before this call therefore stays in place for the next WriteData or ReadOnline call.
        m_commandW.CommandText = m_strSQL
        Try
            ' m_lngReturn is shared with WriteData and WriteDataM and is assigned only on success,
            ' so after a call it reflects whichever of them last succeeded.
            m_lngReturn = m_commandW.ExecuteNonQuery()
        Catch ex As Exception
            ' Waits p_shoTimer * 2 milliseconds before reconnecting and retrying.
            Threading.Thread.Sleep(p_shoTimer * 2)
            If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
            Try
                m_lngReturn = m_commandW.ExecuteNonQuery()
            Catch ex1 As Exception
                Threading.Thread.Sleep(p_shoTimer * 2)
                ' Last reconnect check. With a p_shoTimer of 500, the third attempt starts at
                ' least 2000 ms after the first one failed.
                If m_ConnectionW.State = ConnectionState.Closed Or m_ConnectionW.State = ConnectionState.Broken Then GetConnectionW()
                Try
                    ' Final attempt. Its failure is shown to the user, then the method ends
                    ' normally, and the caller cannot see the failure.
                    m_lngReturn = m_commandW.ExecuteNonQuery()
                Catch ex2 As Exception
                    ' No Exit Sub is needed here because nothing follows the Try block.
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbNewLine & _
                           "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)

                End Try
            End Try
        End Try

    End Sub


    ''' <summary>
    ''' Runs m_strSQL on the M connection with the same three-attempt pattern as WriteDataW. It is
    ''' independent of the database selection used by WriteData.
    ''' </summary>
    Private Sub WriteDataM()
        '*********************************************************
        'Parameters: None

        'Returns:  None
        '*********************************************************


        If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then GetConnectionM()
        ' WriteDataM likewise leaves m_shoUseDatabase as it was and reads m_strSQL without calling
        ' OnlineSQL first.
        m_commandM.CommandText = m_strSQL
        Try
            ' On success the method returns straight away with the affected-row count in
            ' m_lngReturn.
            m_lngReturn = m_commandM.ExecuteNonQuery()
        Catch ex As Exception
            ' Waits p_shoTimer * 2 milliseconds before reconnecting and retrying.
            Threading.Thread.Sleep(p_shoTimer * 2)
            If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then GetConnectionM()
            Try
                ' Second attempt, run with the same command text after the pause and the reconnect
                ' check.
                m_lngReturn = m_commandM.ExecuteNonQuery()
            Catch ex1 As Exception
                Threading.Thread.Sleep(p_shoTimer * 2)
                If m_ConnectionM.State = ConnectionState.Closed Or m_ConnectionM.State = ConnectionState.Broken Then GetConnectionM()
                Try
                    m_lngReturn = m_commandM.ExecuteNonQuery()
                Catch ex2 As Exception
                    ' The message text is the same as on the other write paths. Only the form
                    ' name, m_strErrorLine and the SQL text tell a failure here apart from one in
                    ' WriteDataW or WriteData.
                    MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & "     Run Time Error Number: " & Trim(Str(Err.Number)) & "    " & ex2.Message & "    " & ex2.StackTrace & "    " & ex2.Source & "    " & vbNewLine & _
                           "    m_strSQL = " & m_strSQL & "       Please contact support at support@vendor.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", MsgBoxStyle.Critical)
                End Try
            End Try
        End Try

    End Sub

End Class
