' Runs one write statement against whichever of five database connections is selected for the
' call, and lets the user close the form through a link while marking it as cancelled. WriteOnline
' picks the target from m_shoUseDatabase, or from the default p_shoDataBase when that is 0. It
' then calls OnlineSQL and sends m_strSQL to the matching command, reopening the connection first
' if it is closed or broken. A failed write is retried twice before the user sees an error box.
' The selector is one-shot: it is cleared after a call that does not end in that error, and
' m_lngReturn keeps the affected row count of the last successful write.
Imports System.Data.OleDb

Partial Public Class FrmPhoneDialer
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Cancel flag. The link handler sets it to 1 just before closing the form, so the flag already
    ''' holds 1 while that close is running.
    ''' </summary>
    Private m_shoCancel As Int16

    ''' <summary>
    ''' Executes m_strSQL as a non-query on the selected connection and stores the row count in
    ''' m_lngReturn. Each of the five branches repeats the same pattern with its own connection,
    ''' command and GetConnectionDBn call. When editing one branch, keep the other four in step.
    ''' </summary>
    Private Sub WriteOnline()

        ' A caller can aim a single write at a particular database by setting m_shoUseDatabase to
        ' 1 to 5 beforehand. Leaving it at 0 falls back to p_shoDataBase, so with p_shoDataBase =
        ' 2 and no preselection the statement goes to connection 2.
        If m_shoUseDatabase = 0 Then m_shoUseDatabase = p_shoDataBase

        ' OnlineSQL runs before m_strSQL is read below, so whatever it leaves in m_strSQL is the
        ' statement that gets executed and the one shown in the error box.
        OnlineSQL()

        ' Only values 1 to 5 match a branch. Any other value runs no statement, leaves m_lngReturn
        ' unchanged and still falls through to the reset below.
        Select Case m_shoUseDatabase
            Case 1
                ' Reconnects only when the state is Closed or Broken. An Open connection is reused
                ' as is, and other states such as Connecting or Executing also skip the reconnect.
                If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                    GetConnectionDB1()
                End If
                ' CommandText is replaced on every call because the same command object is shared
                ' across all writes to this database.
                m_commandDB1.CommandText = m_strSQL
                Try
                    ' ExecuteNonQuery returns the number of rows affected. If this attempt throws,
                    ' m_lngReturn keeps whatever it held before until a later attempt succeeds.
                    m_lngReturn = m_commandDB1.ExecuteNonQuery()
                Catch ex As Exception
                    ' Waits twice p_shoTimer milliseconds, then rechecks the connection state
                    ' before retrying. For example, p_shoTimer = 500 gives a 1000 ms pause, and
                    ' two such pauses add up to 2000 ms before the third attempt.
                    Threading.Thread.Sleep(p_shoTimer * 2)
                    If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                        GetConnectionDB1()
                    End If
                    Try
                        ' Second attempt. The command reuses the CommandText set above, so the
                        ' same statement is retried rather than a new one being built.
                        m_lngReturn = m_commandDB1.ExecuteNonQuery()
                    Catch exx As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB1.State = ConnectionState.Closed Or m_ConnectionDB1.State = ConnectionState.Broken Then
                            GetConnectionDB1()
                        End If
                        Try
                            ' Third and last attempt. There is no further pause or reconnect after
                            ' this point.
                            m_lngReturn = m_commandDB1.ExecuteNonQuery()
                        Catch exxx As Exception
                            ' Shows the form name, m_strErrorLine, the error number, the exception
                            ' message, stack trace and source, then a line break and the failing
                            ' SQL text, as a critical OK-only box.
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & _
                                                     "     Run Time Error Number: " _
                                                     & Trim(Str(Err.Number)) & _
                                                     "    " & exxx.Message _
                                                     & "    " & exxx.StackTrace _
                                                     & "    " & exxx.Source _
                                                     & "    " + Chr(13) & Chr(10) _
                                                     & "    m_strSQL = " & m_strSQL _
                                                     & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", _
                                                      MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
                            ' Leaving here skips the reset at the end of the method.
                            ' m_shoUseDatabase therefore keeps its value, and the next call goes
                            ' to the same database instead of re-reading p_shoDataBase.
                            Exit Sub
                        End Try
                    End Try
                End Try

            ' Same three-attempt pattern as database 1, using m_ConnectionDB2, m_commandDB2 and
            ' GetConnectionDB2.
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
                    Catch exx As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB2.State = ConnectionState.Closed Or m_ConnectionDB2.State = ConnectionState.Broken Then
                            GetConnectionDB2()
                        End If
                        Try
                            m_lngReturn = m_commandDB2.ExecuteNonQuery()
                        Catch exxx As Exception
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & _
                                                     "     Run Time Error Number: " _
                                                     & Trim(Str(Err.Number)) & _
                                                     "    " & exxx.Message _
                                                     & "    " & exxx.StackTrace _
                                                     & "    " & exxx.Source _
                                                     & "    " + Chr(13) & Chr(10) _
                                                     & "    m_strSQL = " & m_strSQL _
                                                     & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", _
                                                      MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
                            Exit Sub
                        End Try
                    End Try
                End Try

            ' Same three-attempt pattern, using the third connection and command pair.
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
                    Catch exx As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB3.State = ConnectionState.Closed Or m_ConnectionDB3.State = ConnectionState.Broken Then
                            GetConnectionDB3()
                        End If
                        Try
                            m_lngReturn = m_commandDB3.ExecuteNonQuery()
                        Catch exxx As Exception
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & _
                                                     "     Run Time Error Number: " _
                                                     & Trim(Str(Err.Number)) & _
                                                     "    " & exxx.Message _
                                                     & "    " & exxx.StackTrace _
                                                     & "    " & exxx.Source _
                                                     & "    " + Chr(13) & Chr(10) _
                                                     & "    m_strSQL = " & m_strSQL _
                                                     & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", _
                                                      MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
                            Exit Sub
                        End Try
                    End Try
                End Try

            ' Same three-attempt pattern, using the fourth connection and command pair.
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
                    Catch exx As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB4.State = ConnectionState.Closed Or m_ConnectionDB4.State = ConnectionState.Broken Then
                            GetConnectionDB4()
                        End If
                        Try
                            m_lngReturn = m_commandDB4.ExecuteNonQuery()
                        Catch exxx As Exception
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & _
                                                     "     Run Time Error Number: " _
                                                     & Trim(Str(Err.Number)) & _
                                                     "    " & exxx.Message _
                                                     & "    " & exxx.StackTrace _
                                                     & "    " & exxx.Source _
                                                     & "    " + Chr(13) & Chr(10) _
                                                     & "    m_strSQL = " & m_strSQL _
                                                     & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", _
                                                      MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
                            Exit Sub
                        End Try
                    End Try
                End Try

            ' Same three-attempt pattern, using the fifth connection and command pair.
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
                    Catch exx As Exception
                        Threading.Thread.Sleep(p_shoTimer * 2)
                        If m_ConnectionDB5.State = ConnectionState.Closed Or m_ConnectionDB5.State = ConnectionState.Broken Then
                            GetConnectionDB5()
                        End If
                        Try
                            m_lngReturn = m_commandDB5.ExecuteNonQuery()
                        Catch exxx As Exception
                            MsgBox("DraraFen - " & Me.Name & " - Error Line Number: " & m_strErrorLine & _
                                                     "     Run Time Error Number: " _
                                                     & Trim(Str(Err.Number)) & _
                                                     "    " & exxx.Message _
                                                     & "    " & exxx.StackTrace _
                                                     & "    " & exxx.Source _
                                                     & "    " + Chr(13) & Chr(10) _
                                                     & "    m_strSQL = " & m_strSQL _
                                                     & "       Please contact support at support@helpdesk.example. Send error message and what you were doing at the time of the error. You should now close and restart DraraFen.", _
                                                      MsgBoxStyle.Critical + MsgBoxStyle.OkOnly)
                            Exit Sub
                        End Try
                    End Try
                End Try

        End Select

        ' Clears the one-shot selector so the next call uses p_shoDataBase unless the caller
        ' selects a database again. This runs after any successful attempt and when no branch
        ' matched.
        m_shoUseDatabase = 0


    End Sub ' WriteOnline

    ''' <summary>
    ''' Handles the cancel link by flagging the cancel and closing the form.
    ''' </summary>
    Private Sub LinkLabel3_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel3.LinkClicked
        ' Set before Close, so any code that runs during closing and reads m_shoCancel sees 1
        ' rather than the field's default of 0.
        m_shoCancel = 1
        Me.Close()
    End Sub


End Class
